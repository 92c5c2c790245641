' Fills the supplier-offer and alias grids for the resource selected in the price list, and copies
' a chosen offer's price back into that resource's row. Each Fill_..._Comanda method branches on
' the list's current table type. It builds SQL through utilListePreturi_2012 from the form's
' search state, binds a new DataTable to a grid and reports the row count in lblLiniiGrid. The
' Seteaza_... methods write price, currency, dates and price source into columns named by the
' list's price-column prefix, then call UrmatoareaResursa. _NumarCuvinteCautare and
' _trecLaUrmatorulCuvant are shared with the other partial files: refills that must not advance
' the word count clear _trecLaUrmatorulCuvant around Refill_Grid_Curent.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilListePreturi_2012
Partial Public Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form

#Region "Proprietati"

#End Region
    ''' <summary>
    ''' Copies the current favourite offer into the current resource row. Each column name is the
    ''' list's price prefix plus a fixed suffix, so the prefix "Decontare_" writes "Decontare_Pret".
    ''' </summary>
    Private Sub Seteaza_Pret_Favorit()

        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Material
                Dim resursaCurenta As dsLista_2012.MaterialRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                ' In settlement mode, a read-only settlement price cell stops the copy. The Exit
                ' Sub also skips UrmatoareaResursa, so the form stays on the same resource.
                If _lista.getPrefixColoanaPret = "Decontare_" Then
                    If CType(_lista.gridCurent, DataGridView).CurrentRow.Cells("dgcol_Material_Decontare_Pret").ReadOnly Then
                        Exit Sub
                    End If

                End If
                Dim ofertaCurenta As DataRow = CType(CType(dgv_Pret_Favorit, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row
                ' Only materials divide the favourite's price by its Raport column. Example: Pret
                ' 120 with Raport 12 stores 10.
                resursaCurenta(_lista.getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(ofertaCurenta("Pret")) / Optim.getDecimalValue(ofertaCurenta("Raport"))
                resursaCurenta(_lista.getPrefixColoanaPret & "Moneda") = ofertaCurenta("Moneda").ToString
                resursaCurenta(_lista.getPrefixColoanaPret & "DataPret") = Optim.getDateValue(ofertaCurenta("Data"))
                ' Only the material branch records the supplier name. The other favourite branches
                ' leave DenumirePartener as it was.
                resursaCurenta(_lista.getPrefixColoanaPret & "DenumirePartener") = ofertaCurenta("Furnizor").ToString
                ' SursaPret stores the enum member's name as text. DataSetarePret gets today's
                ' date with a zero time part.
                resursaCurenta("SursaPret") = utilListePreturi_2012.SursaPret.oferta.ToString
                resursaCurenta(_lista.getPrefixColoanaPret & "DataSetarePret") = Today

            Case utilListePreturi_2012.tipTabel.Manopera
                Dim resursaCurenta As dsLista_2012.ManoperaRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                If _lista.getPrefixColoanaPret = "Decontare_" Then
                    If CType(_lista.gridCurent, DataGridView).CurrentRow.Cells("dgcol_Manopera_Decontare_Pret").ReadOnly Then
                        Exit Sub
                    End If
                End If
                Dim ofertaCurenta As DataRow = CType(CType(dgv_Pret_Favorit, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row

                ' Labour, equipment and transport favourites copy Pret as it is, without the
                ' Raport division.
                resursaCurenta(_lista.getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(ofertaCurenta("Pret"))
                resursaCurenta(_lista.getPrefixColoanaPret & "Moneda") = ofertaCurenta("Moneda").ToString
                resursaCurenta(_lista.getPrefixColoanaPret & "DataPret") = Optim.getDateValue(ofertaCurenta("Data"))
                resursaCurenta("SursaPret") = utilListePreturi_2012.SursaPret.oferta.ToString

                resursaCurenta(_lista.getPrefixColoanaPret & "DataSetarePret") = Today

            Case utilListePreturi_2012.tipTabel.Utilaj
                Dim resursaCurenta As dsLista_2012.UtilajRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                If _lista.getPrefixColoanaPret = "Decontare_" Then
                    If CType(_lista.gridCurent, DataGridView).CurrentRow.Cells("dgcol_Utilaj_Decontare_Pret").ReadOnly Then
                        Exit Sub
                    End If
                End If
                Dim ofertaCurenta As DataRow = CType(CType(dgv_Pret_Favorit, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row

                resursaCurenta(_lista.getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(ofertaCurenta("Pret"))
                resursaCurenta(_lista.getPrefixColoanaPret & "Moneda") = ofertaCurenta("Moneda").ToString
                resursaCurenta(_lista.getPrefixColoanaPret & "DataPret") = Optim.getDateValue(ofertaCurenta("Data"))
                resursaCurenta("SursaPret") = utilListePreturi_2012.SursaPret.oferta.ToString

                resursaCurenta(_lista.getPrefixColoanaPret & "DataSetarePret") = Today

            Case utilListePreturi_2012.tipTabel.Transport
                Dim resursaCurenta As dsLista_2012.TransportRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)
                If _lista.getPrefixColoanaPret = "Decontare_" Then
                    If CType(_lista.gridCurent, DataGridView).CurrentRow.Cells("dgcol_Transport_Decontare_Pret").ReadOnly Then
                        Exit Sub
                    End If
                End If
                Dim ofertaCurenta As DataRow = CType(CType(dgv_Pret_Favorit, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row

                resursaCurenta(_lista.getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(ofertaCurenta("Pret"))
                resursaCurenta(_lista.getPrefixColoanaPret & "Moneda") = ofertaCurenta("Moneda").ToString
                resursaCurenta(_lista.getPrefixColoanaPret & "DataPret") = Optim.getDateValue(ofertaCurenta("Data"))
                resursaCurenta("SursaPret") = utilListePreturi_2012.SursaPret.oferta.ToString

                resursaCurenta(_lista.getPrefixColoanaPret & "DataSetarePret") = Today

            Case utilListePreturi_2012.tipTabel.Alias_

        End Select

        ' This call is also reached for Alias_ and for table types with no branch, so the form
        ' moves on even when nothing was copied.
        UrmatoareaResursa()
    End Sub
    Private Sub cbOferteInValabilitate_Favorit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOferteInValabilitate_Favorit.CheckedChanged
        ' Returns when both checkboxes already agree, so the change echoed back by the supplier
        ' checkbox's handler ends here. Setting the supplier checkbox raises that handler, which
        ' does the refill.
        If chk_Furnizor_OferteInValabilitate.Checked = cbOferteInValabilitate_Favorit.Checked Then
            Exit Sub
        End If
        chk_Furnizor_OferteInValabilitate.Checked = cbOferteInValabilitate_Favorit.Checked

    End Sub
#Region "Preturi Furnizori"
    Public Sub Fill_Pret_Furnizori()
        ' The search type is set before checkTab, because the fill methods pass _tipCautareOferta
        ' to the SQL builder.
        _tipCautareOferta = utilListePreturi_2012.tipCautareSurseOferta.Furnizori

        checkTab(rbtPreturiFurnizori)
    End Sub
    Private Sub Fill_Pret_Furnizori_Comanda()
        ' Only material and equipment rows have a supplier-offer fill. The other table types leave
        ' the grid as it is.
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Material
                Fill_Pret_Furnizori_Material()
            Case utilListePreturi_2012.tipTabel.Manopera
            Case utilListePreturi_2012.tipTabel.Utilaj
                Fill_Pret_Furnizori_Utilaj()
            Case utilListePreturi_2012.tipTabel.Transport
            Case utilListePreturi_2012.tipTabel.Alias_
        End Select

    End Sub
    Private Sub Fill_Pret_Furnizori_Material()
        ' The filter combo is loaded only while the filter table has no rows. The saved index is
        ' restored only if the combo holds enough items, since an index past the end would throw.
        If _dtFiltreDisponibile.Select.Length = 0 Then
            Filtre.FillFiltruFurnizori(_dtFiltreDisponibile, Me.cmb_Furnizor_Furnizor)
            If cmb_Furnizor_Furnizor.Items.Count > tmpIndexCmbFiltruResurse Then
                cmb_Furnizor_Furnizor.SelectedIndex = tmpIndexCmbFiltruResurse
            End If
        End If

        Dim resursaCurenta As dsLista_2012.MaterialRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
        Dim parametruri_pret As New utilListePreturi_2012.parametriSetarePretAutomat

        ' The word count becomes 1 on the first fill and rises by one on each later fill. It does
        ' not rise while _trecLaUrmatorulCuvant is False, as during the validity-checkbox and
        ' delete refills. Resetare_NumarCuvinteCautare sets it back to 0.
        If _trecLaUrmatorulCuvant Or _NumarCuvinteCautare = 0 Then
            _NumarCuvinteCautare += 1
        End If


        Dim Condition As String = ""
        ' Combo values of 10 and above select saved partner filters. Their SQL text is read from
        ' the Filtru column, with Parteneri.codPartener renamed to MO.codPartener. Lower values
        ' are the fixed entries handled in SelectionChangeCommitted and give no condition.
        If Optim.getLongValue(cmb_Furnizor_Furnizor.SelectedValue) >= 10 Then
            Condition = _dtFiltreDisponibile.Select("cod=" & Me.cmb_Furnizor_Furnizor.SelectedValue.ToString)(0).Item("Filtru").ToString.Replace("Parteneri.codPartener", "MO.codPartener")
        End If

        ' The SQL builder gets the resource row, word count, criterion text, row limit, validity
        ' flag, partner condition, price prefix, search type and offer filter type. The returned
        ' text is run as it stands.
        Dim sqlFillDenumiri As String = utilListePreturi_2012.getSQLFillMaterialOfertaDinSurse(resursaCurenta, parametruri_pret, _NumarCuvinteCautare, cmb_Furnizor_Criteriu.Text, NumarLiniiLimitareFill, _
                                                                                                   chk_Furnizor_OferteInValabilitate.Checked, Condition, _lista.getPrefixColoanaPret, _tipCautareOferta, getTipFiltruOferte)


        ' The adapter opens and closes its own connection during Fill.
        Dim da As New SqlDataAdapter(sqlFillDenumiri, utilDB.dataBaseConnectionString)
        Dim dt As New DataTable
        da.Fill(dt)

        ' The sort expression of the old table is applied to the new one, so the user's column
        ' sort survives the refill. An empty string means no sort.
        Dim tmpSort As String = ""
        If Not IsNothing(dgv_Pret_Furnizor.DataSource) Then
            tmpSort = CType(dgv_Pret_Furnizor.DataSource, DataTable).DefaultView.Sort
        End If
        dgv_Pret_Furnizor.DataSource = dt
        CType(dgv_Pret_Furnizor.DataSource, DataTable).DefaultView.Sort = tmpSort

        ' A result of exactly NumarLiniiLimitareFill rows is treated as cut off and shown in red.
        ' Example: with a limit of 500, 500 rows show the warning and 499 rows show "Oferte: 499".
        If dt.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Oferte: " & dt.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If

    End Sub
    ''' <summary>
    ''' Follows the same steps as the material fill, but uses the equipment SQL builder.
    ''' </summary>
    Private Sub Fill_Pret_Furnizori_Utilaj()
        If _dtFiltreDisponibile.Select.Length = 0 Then
            Filtre.FillFiltruFurnizori(_dtFiltreDisponibile, Me.cmb_Furnizor_Furnizor)
            If cmb_Furnizor_Furnizor.Items.Count > tmpIndexCmbFiltruResurse Then
                cmb_Furnizor_Furnizor.SelectedIndex = tmpIndexCmbFiltruResurse
            End If
        End If

        Dim resursaCurenta As dsLista_2012.UtilajRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
        Dim parametruri_pret As New utilListePreturi_2012.parametriSetarePretAutomat

        If _trecLaUrmatorulCuvant Or _NumarCuvinteCautare = 0 Then
            _NumarCuvinteCautare += 1
        End If

        Dim Condition As String = ""
        If Optim.getLongValue(cmb_Furnizor_Furnizor.SelectedValue) >= 10 Then
            Condition = _dtFiltreDisponibile.Select("cod=" & Me.cmb_Furnizor_Furnizor.SelectedValue.ToString)(0).Item("Filtru").ToString.Replace("Parteneri.codPartener", "MO.codPartener")
        End If

        Dim sqlFillDenumiri As String = utilListePreturi_2012.getSQLFillUtilajOfertaDinSurse(resursaCurenta, parametruri_pret, _NumarCuvinteCautare, cmb_Furnizor_Criteriu.Text, NumarLiniiLimitareFill, _
                                                                                               chk_Furnizor_OferteInValabilitate.Checked, Condition, _lista.getPrefixColoanaPret, _tipCautareOferta, getTipFiltruOferte)

        Dim da As New SqlDataAdapter(sqlFillDenumiri, utilDB.dataBaseConnectionString)
        Dim dt As New DataTable
        da.Fill(dt)

        ' Unlike the material fill, binding the new table here drops any sort the user had
        ' applied.
        dgv_Pret_Furnizor.DataSource = dt

        If dt.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Oferte: " & dt.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Prepares the search for a new start: the next fill raises the word count from 0 to 1 and
    ''' uses the supplier search type.
    ''' </summary>
    Public Sub Resetare_NumarCuvinteCautare()
        _tipCautareOferta = utilListePreturi_2012.tipCautareSurseOferta.Furnizori
        _Refill_Grid_Curent_Necesar = True
        _NumarCuvinteCautare = 0
    End Sub

    Private Sub dgv_Pret_Furnizor_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Pret_Furnizor.CellDoubleClick
        ' RowIndex is -1 for a header double-click, which is ignored.
        If e.RowIndex < 0 OrElse dgv_Pret_Furnizor.CurrentRow Is Nothing Then Exit Sub
        _tipCautareOferta = utilListePreturi_2012.tipCautareSurseOferta.Furnizori
        Me.Seteaza_Pret_Furnizor()

    End Sub


    ''' <summary>
    ''' Copies the current supplier offer into the current resource row. Only material and equipment
    ''' rows are written. Every path except a read-only settlement cell ends in UrmatoareaResursa,
    ''' even when nothing was copied.
    ''' </summary>
    Private Sub Seteaza_Pret_Furnizor()
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Material
                Dim resursaCurenta As dsLista_2012.MaterialRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                If _lista.getPrefixColoanaPret = "Decontare_" Then
                    If CType(_lista.gridCurent, DataGridView).CurrentRow.Cells("dgcol_Material_Decontare_Pret").ReadOnly Then
                        Exit Sub
                    End If

                End If
                Dim ofertaCurenta As DataRow = CType(CType(dgv_Pret_Furnizor, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row
                ' The offer price is divided by this unit ratio. Example: Pret 50 with a ratio of
                ' 10 stores 5.
                Dim Raport As Decimal = getRaportUM_MaterialOferta_MaterialResursa(resursaCurenta, ofertaCurenta)

                ' A ratio of -1 or 0 leaves the resource unchanged, which also keeps the division
                ' away from zero. The form still moves on to the next resource.
                If Raport <> -1 And Raport <> 0 Then


                    resursaCurenta(_lista.getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(ofertaCurenta("Pret")) / Raport
                    resursaCurenta(_lista.getPrefixColoanaPret & "Moneda") = ofertaCurenta("Moneda").ToString
                    resursaCurenta(_lista.getPrefixColoanaPret & "DataPret") = Optim.getDateValue(ofertaCurenta("Data"))
                    resursaCurenta(_lista.getPrefixColoanaPret & "DenumirePartener") = ofertaCurenta("Furnizor").ToString
                    resursaCurenta("SursaPret") = utilListePreturi_2012.SursaPret.oferta.ToString
                    resursaCurenta(_lista.getPrefixColoanaPret & "DataSetarePret") = Today
                End If

            Case utilListePreturi_2012.tipTabel.Manopera
            Case utilListePreturi_2012.tipTabel.Utilaj
                Dim resursaCurenta As dsLista_2012.UtilajRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                If _lista.getPrefixColoanaPret = "Decontare_" Then
                    If CType(_lista.gridCurent, DataGridView).CurrentRow.Cells("dgcol_Utilaj_Decontare_Pret").ReadOnly Then
                        Exit Sub
                    End If
                End If
                Dim ofertaCurenta As DataRow = CType(CType(dgv_Pret_Furnizor, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row

                ' Equipment offers are copied without any unit ratio, and they also record the
                ' supplier name.
                resursaCurenta(_lista.getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(ofertaCurenta("Pret"))
                resursaCurenta(_lista.getPrefixColoanaPret & "Moneda") = ofertaCurenta("Moneda").ToString
                resursaCurenta(_lista.getPrefixColoanaPret & "DataPret") = Optim.getDateValue(ofertaCurenta("Data"))
                resursaCurenta(_lista.getPrefixColoanaPret & "DenumirePartener") = ofertaCurenta("Furnizor").ToString
                resursaCurenta("SursaPret") = utilListePreturi_2012.SursaPret.oferta.ToString

                resursaCurenta(_lista.getPrefixColoanaPret & "DataSetarePret") = Today

            Case utilListePreturi_2012.tipTabel.Transport

            Case utilListePreturi_2012.tipTabel.Alias_

        End Select
        UrmatoareaResursa()
    End Sub


    Private Sub chk_Furnizor_OferteInValabilitate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Furnizor_OferteInValabilitate.CheckedChanged
        ' The favourite checkbox is set only when it differs, which stops the two handlers from
        ' calling each other again.
        If cbOferteInValabilitate_Favorit.Checked <> chk_Furnizor_OferteInValabilitate.Checked Then
            cbOferteInValabilitate_Favorit.Checked = chk_Furnizor_OferteInValabilitate.Checked
        End If
        ' The refill runs with _trecLaUrmatorulCuvant off, so the word count does not rise. The
        ' Finally block then sets the flag to True, not to its earlier value, even if the refill
        ' throws.
        _trecLaUrmatorulCuvant = False
        Try
            Refill_Grid_Curent()
        Finally
            _trecLaUrmatorulCuvant = True
        End Try
    End Sub

    Private Sub cmb_Furnizor_Furnizor_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Furnizor_Furnizor.SelectionChangeCommitted

        ' Value 2 opens the partner filter dialog for a new filter and 3 opens it for editing. On
        ' OK the filter list is reloaded, and the new filter is selected by name through Text.
        ' Other values, and a null value read as 0, do nothing here.
        Select Case CInt(cmb_Furnizor_Furnizor.SelectedValue)
            Case 1

            Case 2
                Dim frm As New frmFiltruParteneri("", Filtre.TipDeschidereFiltru.Nou)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Filtre.FillFiltruFurnizori(_dtFiltreDisponibile, Me.cmb_Furnizor_Furnizor)
                    cmb_Furnizor_Furnizor.Text = frm.DenumireFiltruAdaugat
                End If
            Case 3
                Dim frm As New frmFiltruParteneri("", Filtre.TipDeschidereFiltru.Editare)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Filtre.FillFiltruFurnizori(_dtFiltreDisponibile, Me.cmb_Furnizor_Furnizor)
                    cmb_Furnizor_Furnizor.Text = frm.DenumireFiltruAdaugat
                End If
            Case 4


            Case 5
            Case 6
            Case 7
            Case 8
            Case 9

        End Select

    End Sub

#Region "Alias"
    Public Sub Fill_Alias()
        ' Only selects the alias tab. The search itself is built in Fill_Alias_Comanda.
        checkTab(rbtAlias)
    End Sub
    Private Sub Fill_Alias_Comanda()
        ' Material, labour, equipment and transport each have their own alias query. Alias_ and
        ' other types leave dgv_Alias as it is.
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Material
                Fill_Alias_Material()
            Case utilListePreturi_2012.tipTabel.Manopera
                Fill_Alias_Manopera()
            Case utilListePreturi_2012.tipTabel.Utilaj
                Fill_Alias_Utilaj()
            Case utilListePreturi_2012.tipTabel.Transport
                Fill_Alias_Transport()
            Case utilListePreturi_2012.tipTabel.Alias_
        End Select
    End Sub


    ''' <summary>
    ''' Alias rows are searched with word count 0, an empty criterion and no partner condition. Only
    ''' the Alias_ source type and the supplier validity checkbox shape the query. The material
    ''' builder alone gets an extra True argument.
    ''' </summary>
    Private Sub Fill_Alias_Material()
        Dim resCurenta As dsLista_2012.MaterialRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
        Dim pretAutomatParametri As New utilListePreturi_2012.parametriSetarePretAutomat
        pretAutomatParametri._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.Alias_
        Dim strSql As String = utilListePreturi_2012.getSQLFillMaterialTehnologicDinSurse(resCurenta, pretAutomatParametri, 0, String.Empty, NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, String.Empty, _lista.getPrefixColoanaPret, True)
        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        Dim dt As New DataTable
        da.Fill(dt)
        dgv_Alias.DataSource = dt
        If dt.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Alias-uri: " & dt.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If

    End Sub
    ''' <summary>
    ''' Works like the material alias fill, but uses the labour SQL builder without the extra
    ''' argument.
    ''' </summary>
    Private Sub Fill_Alias_Manopera()
        Dim resCurenta As dsLista_2012.ManoperaRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
        Dim pretAutomatParametri As New utilListePreturi_2012.parametriSetarePretAutomat
        pretAutomatParametri._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.Alias_
        Dim strSql As String = utilListePreturi_2012.getSQLFillManoperaDinSurse(resCurenta, pretAutomatParametri, 0, String.Empty, NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, String.Empty, _lista.getPrefixColoanaPret)
        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        Dim dt As New DataTable
        da.Fill(dt)
        dgv_Alias.DataSource = dt
        If dt.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Alias-uri: " & dt.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If

    End Sub
    ''' <summary>
    ''' Works like the material alias fill, but uses the equipment SQL builder without the extra
    ''' argument.
    ''' </summary>
    Private Sub Fill_Alias_Utilaj()
        Dim resCurenta As dsLista_2012.UtilajRow = CType(CType(CType(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
        Dim pretAutomatParametri As New utilListePreturi_2012.parametriSetarePretAutomat
        pretAutomatParametri._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.Alias_
        Dim strSql As String = utilListePreturi_2012.getSQLFillUtilajTehnologicDinSurse(resCurenta, pretAutomatParametri, 0, String.Empty, NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, String.Empty, _lista.getPrefixColoanaPret)
        Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        Dim dt As New DataTable
        da.Fill(dt)
        dgv_Alias.DataSource = dt
        ' As in the offer fills, a count equal to the limit is reported in red as a cut-off
        ' result.
        If dt.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Alias-uri: " & dt.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If

    End Sub

#End Region
End Class
