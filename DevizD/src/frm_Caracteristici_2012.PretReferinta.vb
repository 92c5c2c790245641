' Loads reference and favourite price offers for the row selected in the list's current grid, and
' copies a chosen reference price back onto that row. Each *_Comanda dispatcher switches on the
' list's current table type and calls the matching fill. That fill reads the selected row and the
' automatic-price parameters kept in a menu item's Tag, builds SQL through utilListePreturi_2012,
' fills a DataTable and binds it to the reference or favourite grid. Both grids report their row
' count in the shared lblLiniiGrid, so the last fill decides its text. A double-click on a
' reference row writes its price into the selected row, then calls UrmatoareaResursa.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form

#Region "  Referinta  "

    ''' <summary>
    ''' Every fill below casts _lista.gridCurent.CurrentRow to the row type of the table it handles,
    ''' so this switch is what keeps the type and the cast matched; calling a fill directly while
    ''' another table is current would fail the cast. The list grid must have a current row before
    ''' this runs.
    ''' </summary>
    Private Sub Fill_Pret_Referinta_Comanda()
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Material
                Fill_Pret_Referinta_Material()
            Case utilListePreturi_2012.tipTabel.Manopera
                Fill_Pret_Referinta_Manopera()
            Case utilListePreturi_2012.tipTabel.Utilaj
                Fill_Pret_Referinta_Utilaj()
            Case utilListePreturi_2012.tipTabel.Transport
                Fill_Pret_Referinta_Transport()
            ' Altele has no branch body, so for it the reference grid keeps its previous contents
            ' and the label is not updated.
            Case utilListePreturi_2012.tipTabel.Altele
        End Select
    End Sub

    Private Sub Fill_Pret_Referinta_Material()
        Dim selMat As dsLista_2012.MaterialRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
        ' The Tag of the reference auto-price menu item is assigned to the typed variable without
        ' a check, so it must hold a parametriSetarePretAutomat or Nothing.
        Dim paramPretAutom As utilListePreturi_2012.parametriSetarePretAutomat = _lista.tsmi_Material_Pret_Automat_Referinta.Tag

        Dim sqlFilll As String
        Dim sqlFilllExcludeAutom As String = ""
        ' The reference query passes False in the position where the favourite fills pass the
        ' validity checkbox, and passes the row limit and the list's price column prefix through.
        ' Only the material builder takes the trailing True.
        sqlFilll = utilListePreturi_2012.getSQLFillMaterialTehnologicDinSurse(selMat, paramPretAutom, False, sqlFilllExcludeAutom, NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret, True)
        Dim da = New SqlDataAdapter(sqlFilll, dataBaseConnectionString)
        Dim dtPretMaterial As New DataTable
        ' SqlDataAdapter.Fill opens and closes a closed connection by itself; a query error throws
        ' here, before the grid is touched, so the previous result stays on screen.
        da.Fill(dtPretMaterial)

        ' The user's sort is read from the old table's default view before the data source is
        ' replaced, then set on the new table, so refilling for another row keeps the same
        ' ordering; an empty string leaves the new view unsorted. Only the material fills carry
        ' the sort over.
        Dim sortExpress As String = ""
        If Not IsNothing(dgv_Pret_Referinta.DataSource) Then
            sortExpress = CType(dgv_Pret_Referinta.DataSource, DataTable).DefaultView.Sort
        End If
        dgv_Pret_Referinta.DataSource = dtPretMaterial
        CType(dgv_Pret_Referinta.DataSource, DataTable).DefaultView.Sort = sortExpress

        ' Reaching the limit exactly is treated as a cut-off result: with a limit of 500, 500 rows
        ' show "Rezultat limitat la 500 de linii" in red, while 499 rows show "Preturi de
        ' referinta: 499" in black.
        If dtPretMaterial.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Preturi de referinta: " & dtPretMaterial.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the material fill for labour rows, using the labour menu item's Tag; the new
    ''' table is bound without restoring the previous sort.
    ''' </summary>
    Private Sub Fill_Pret_Referinta_Manopera()
        Dim selMan As dsLista_2012.ManoperaRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
        Dim paramPretAutom As utilListePreturi_2012.parametriSetarePretAutomat = _lista.tsmi_Manopera_Pret_Automat_Referinta.Tag

        Dim sqlFilll As String
        Dim sqlFilllExcludeAutom As String = ""
        sqlFilll = utilListePreturi_2012.getSQLFillManoperaDinSurse(selMan, paramPretAutom, False, sqlFilllExcludeAutom, NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret)
        Dim da = New SqlDataAdapter(sqlFilll, dataBaseConnectionString)
        Dim dtPretManopera As New DataTable
        da.Fill(dtPretManopera)

        dgv_Pret_Referinta.DataSource = dtPretManopera
        If dtPretManopera.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Preturi de referinta: " & dtPretManopera.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Same flow for equipment rows, with no sort carried over.
    ''' </summary>
    Private Sub Fill_Pret_Referinta_Utilaj()
        Dim selUtilaj As dsLista_2012.UtilajRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
        Dim paramPretAutom As utilListePreturi_2012.parametriSetarePretAutomat = _lista.tsmi_Utilaj_Pret_Automat_Referinta.Tag

        Dim sqlFilll As String
        Dim sqlFilllExcludeAutom As String = ""
        sqlFilll = utilListePreturi_2012.getSQLFillUtilajTehnologicDinSurse(selUtilaj, paramPretAutom, False, sqlFilllExcludeAutom, NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret)
        Dim da = New SqlDataAdapter(sqlFilll, dataBaseConnectionString)
        Dim dtPretUtilaj As New DataTable
        da.Fill(dtPretUtilaj)

        dgv_Pret_Referinta.DataSource = dtPretUtilaj
        If dtPretUtilaj.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Preturi de referinta: " & dtPretUtilaj.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Same flow for transport rows, with no sort carried over.
    ''' </summary>
    Private Sub Fill_Pret_Referinta_Transport()
        Dim selMat As dsLista_2012.TransportRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)
        Dim paramPretAutom As utilListePreturi_2012.parametriSetarePretAutomat = _lista.tsmi_Transport_Pret_Automat_Referinta.Tag

        Dim sqlFilll As String
        Dim sqlFilllExcludeAutom As String = ""
        sqlFilll = utilListePreturi_2012.getSQLFillTransportDinSurse(selMat, paramPretAutom, False, sqlFilllExcludeAutom, NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret)
        Dim da = New SqlDataAdapter(sqlFilll, dataBaseConnectionString)
        Dim dtPretMaterial As New DataTable
        da.Fill(dtPretMaterial)

        dgv_Pret_Referinta.DataSource = dtPretMaterial
        If dtPretMaterial.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Preturi de referinta: " & dtPretMaterial.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If
    End Sub

    Private Sub dgv_Pret_Referinta_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Pret_Referinta.CellDoubleClick
        ' The copied row is the reference grid's CurrentRow; the clicked row index in e only
        ' filters out header clicks.
        If e.RowIndex < 0 OrElse dgv_Pret_Referinta.CurrentRow Is Nothing Then Exit Sub
        ' Seteaza_Pret_Referinta reads the reference grid's CurrentRow, which is why that row is
        ' checked for Nothing first.
        Seteaza_Pret_Referinta()
    End Sub
    ''' <summary>
    ''' Copies the reference row under the cursor into the selected list row, using columns named by
    ''' the list's price prefix: with "Decontare_" the price goes to "Decontare_Pret", the currency
    ''' to "Decontare_Moneda" and so on. SursaPret carries no prefix, so it is overwritten whichever
    ''' price set is being edited. UrmatoareaResursa runs after every branch that does not exit
    ''' early, Altele included, even though that branch writes nothing.
    ''' </summary>
    Private Sub Seteaza_Pret_Referinta()
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Material
                Dim selMat As dsLista_2012.MaterialRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)

                ' In settlement mode a read-only settlement price cell blocks the copy and also
                ' skips UrmatoareaResursa. Under Option Compare Text this prefix test ignores
                ' letter case.
                If _lista.getPrefixColoanaPret = "Decontare_" AndAlso _lista.gridCurent.CurrentRow.Cells("dgcol_Material_Decontare_Pret").ReadOnly Then
                    Exit Sub
                End If

                Dim drPret As DataRow = CType(dgv_Pret_Referinta.CurrentRow.DataBoundItem, DataRowView).Row
                ' The reference result must expose the columns Pret, Moneda and Data, plus
                ' Furnizor for materials and equipment; getDecimalValue and getDateValue convert
                ' the raw cells.
                selMat.Item(_lista.getPrefixColoanaPret & "Pret") = getDecimalValue(drPret("Pret"))
                selMat.Item(_lista.getPrefixColoanaPret & "Moneda") = drPret("Moneda").ToString
                selMat.Item(_lista.getPrefixColoanaPret & "DataPret") = getDateValue(drPret("Data"))
                ' Only the material and equipment branches write a partner name; the labour and
                ' transport branches leave it alone.
                selMat.Item(_lista.getPrefixColoanaPret & "DenumirePartener") = drPret("Furnizor").ToString

                ' The enum member's name, "Referinta", is stored as text, and DataSetarePret gets
                ' today's date with no time part.
                selMat.Item("SursaPret") = utilListePreturi_2012.SursaPret.Referinta.ToString
                selMat.Item(_lista.getPrefixColoanaPret & "DataSetarePret") = Today
            Case utilListePreturi_2012.tipTabel.Manopera
                Dim selMan As dsLista_2012.ManoperaRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)

                If _lista.getPrefixColoanaPret = "Decontare_" AndAlso _lista.gridCurent.CurrentRow.Cells("dgcol_Manopera_Decontare_Pret").ReadOnly Then
                    Exit Sub
                End If

                Dim drPret As DataRow = CType(dgv_Pret_Referinta.CurrentRow.DataBoundItem, DataRowView).Row
                selMan.Item(_lista.getPrefixColoanaPret & "Pret") = getDecimalValue(drPret("Pret"))
                selMan.Item(_lista.getPrefixColoanaPret & "Moneda") = drPret("Moneda").ToString
                selMan.Item(_lista.getPrefixColoanaPret & "DataPret") = getDateValue(drPret("Data"))

                selMan.Item("SursaPret") = utilListePreturi_2012.SursaPret.Referinta.ToString
                selMan.Item(_lista.getPrefixColoanaPret & "DataSetarePret") = Today
            Case utilListePreturi_2012.tipTabel.Utilaj
                Dim selUtilaj As dsLista_2012.UtilajRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                If _lista.getPrefixColoanaPret = "Decontare_" AndAlso _lista.gridCurent.CurrentRow.Cells("dgcol_Utilaj_Decontare_Pret").ReadOnly Then
                    Exit Sub
                End If

                Dim drPret As DataRow = CType(dgv_Pret_Referinta.CurrentRow.DataBoundItem, DataRowView).Row
                selUtilaj.Item(_lista.getPrefixColoanaPret & "Pret") = getDecimalValue(drPret("Pret"))
                selUtilaj.Item(_lista.getPrefixColoanaPret & "Moneda") = drPret("Moneda").ToString
                selUtilaj.Item(_lista.getPrefixColoanaPret & "DataPret") = getDateValue(drPret("Data"))
                selUtilaj.Item(_lista.getPrefixColoanaPret & "DenumirePartener") = drPret("Furnizor").ToString

                selUtilaj.Item("SursaPret") = utilListePreturi_2012.SursaPret.Referinta.ToString
                selUtilaj.Item(_lista.getPrefixColoanaPret & "DataSetarePret") = Today
            Case utilListePreturi_2012.tipTabel.Transport
                Dim selTransp As dsLista_2012.TransportRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)

                If _lista.getPrefixColoanaPret = "Decontare_" AndAlso _lista.gridCurent.CurrentRow.Cells("dgcol_Transport_Decontare_Pret").ReadOnly Then
                    Exit Sub
                End If

                Dim drPret As DataRow = CType(dgv_Pret_Referinta.CurrentRow.DataBoundItem, DataRowView).Row
                selTransp.Item(_lista.getPrefixColoanaPret & "Pret") = getDecimalValue(drPret("Pret"))
                selTransp.Item(_lista.getPrefixColoanaPret & "Moneda") = drPret("Moneda").ToString
                selTransp.Item(_lista.getPrefixColoanaPret & "DataPret") = getDateValue(drPret("Data"))

                selTransp.Item("SursaPret") = utilListePreturi_2012.SursaPret.Referinta.ToString
                selTransp.Item(_lista.getPrefixColoanaPret & "DataSetarePret") = Today
            Case utilListePreturi_2012.tipTabel.Altele
        End Select

        UrmatoareaResursa()
    End Sub

#End Region

#Region "  Favorit  "

    ''' <summary>
    ''' Public entry point for favourite prices. It only passes the favourite radio button to
    ''' checkTab, so any loading happens through that call rather than here.
    ''' </summary>
    Public Sub Fill_Pret_Favorit()
        checkTab(rbtPreturiFavorite)
    End Sub
    ''' <summary>
    ''' Same dispatch as on the reference side; the favourite fills bind to dgv_Pret_Favorit and
    ''' label the count "Oferte favorite".
    ''' </summary>
    Private Sub Fill_Pret_Favorit_Comanda()
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Material
                Fill_Pret_Favorit_Material()
            Case utilListePreturi_2012.tipTabel.Manopera
                Fill_Pret_Favorit_Manopera()
            Case utilListePreturi_2012.tipTabel.Utilaj
                Fill_Pret_Favorit_Utilaj()
            Case utilListePreturi_2012.tipTabel.Transport
                Fill_Pret_Favorit_Transport()
            Case utilListePreturi_2012.tipTabel.Altele
        End Select
    End Sub

    Private Sub Fill_Pret_Favorit_Material()
        Dim selMat As dsLista_2012.MaterialRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
        ' Favourite fills take their parameters from the favourite auto-price menu items' Tags
        ' instead of the reference ones.
        Dim paramPretAutomFav As utilListePreturi_2012.parametriSetarePretAutomat = _lista.tsmi_Material_Pret_Automat_Favorit.Tag

        Dim sqlFilll As String
        Dim sqlFilllExcludeAutom As String = ""
        ' Here the validity flag comes from chk_Furnizor_OferteInValabilitate, so toggling that
        ' box changes the result only at the next fill.
        sqlFilll = utilListePreturi_2012.getSQLFillMaterialTehnologicDinSurse(selMat, paramPretAutomFav, False, sqlFilllExcludeAutom, NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, "", _lista.getPrefixColoanaPret, True)
        Dim da = New SqlDataAdapter(sqlFilll, dataBaseConnectionString)
        Dim dtPretMaterial As New DataTable
        da.Fill(dtPretMaterial)

        ' The user's sort on the favourite grid is kept across refills, as in the material
        ' reference fill.
        Dim sortExpress As String = ""
        If Not IsNothing(dgv_Pret_Favorit.DataSource) Then
            sortExpress = CType(dgv_Pret_Favorit.DataSource, DataTable).DefaultView.Sort
        End If
        dgv_Pret_Favorit.DataSource = dtPretMaterial
        CType(dgv_Pret_Favorit.DataSource, DataTable).DefaultView.Sort = sortExpress

        ' The cut-off rule is the same as for the reference grid and writes to the same label.
        If dtPretMaterial.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Oferte favorite: " & dtPretMaterial.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Labour variant of the favourite fill; it does not carry over the previous sort.
    ''' </summary>
    Private Sub Fill_Pret_Favorit_Manopera()
        Dim selMan As dsLista_2012.ManoperaRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
        Dim paramPretAutomFav As utilListePreturi_2012.parametriSetarePretAutomat = _lista.tsmi_Manopera_Pret_Automat_Favorit.Tag

        Dim sqlFilll As String
        Dim sqlFilllExcludeAutom As String = ""
        sqlFilll = utilListePreturi_2012.getSQLFillManoperaDinSurse(selMan, paramPretAutomFav, False, sqlFilllExcludeAutom, NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, "", _lista.getPrefixColoanaPret)
        Dim da = New SqlDataAdapter(sqlFilll, dataBaseConnectionString)
        Dim dtPretManopera As New DataTable
        da.Fill(dtPretManopera)

        dgv_Pret_Favorit.DataSource = dtPretManopera
        If dtPretManopera.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Oferte favorite: " & dtPretManopera.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Equipment variant of the favourite fill; it does not carry over the previous sort.
    ''' </summary>
    Private Sub Fill_Pret_Favorit_Utilaj()
        Dim selUtilaj As dsLista_2012.UtilajRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
        Dim paramPretAutomFav As utilListePreturi_2012.parametriSetarePretAutomat = _lista.tsmi_Utilaj_Pret_Automat_Favorit.Tag

        Dim sqlFilll As String
        Dim sqlFilllExcludeAutom As String = ""
        sqlFilll = utilListePreturi_2012.getSQLFillUtilajTehnologicDinSurse(selUtilaj, paramPretAutomFav, False, sqlFilllExcludeAutom, NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, "", _lista.getPrefixColoanaPret)
        Dim da = New SqlDataAdapter(sqlFilll, dataBaseConnectionString)
        Dim dtPretUtilaj As New DataTable
        da.Fill(dtPretUtilaj)

        dgv_Pret_Favorit.DataSource = dtPretUtilaj
        If dtPretUtilaj.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Oferte favorite: " & dtPretUtilaj.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Transport variant of the favourite fill; it does not carry over the previous sort.
    ''' </summary>
    Private Sub Fill_Pret_Favorit_Transport()
        Dim selMat As dsLista_2012.TransportRow = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)
        Dim paramPretAutomFav As utilListePreturi_2012.parametriSetarePretAutomat = _lista.tsmi_Transport_Pret_Automat_Favorit.Tag

        Dim sqlFilll As String
        Dim sqlFilllExcludeAutom As String = ""
        sqlFilll = utilListePreturi_2012.getSQLFillTransportDinSurse(selMat, paramPretAutomFav, False, sqlFilllExcludeAutom, NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, "", _lista.getPrefixColoanaPret)
        Dim da = New SqlDataAdapter(sqlFilll, dataBaseConnectionString)
        Dim dtPretMaterial As New DataTable
        da.Fill(dtPretMaterial)

        dgv_Pret_Favorit.DataSource = dtPretMaterial
        If dtPretMaterial.Rows.Count = NumarLiniiLimitareFill Then
            lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
            lblLiniiGrid.ForeColor = Color.Red
        Else
            lblLiniiGrid.Text = "Oferte favorite: " & dtPretMaterial.Rows.Count
            lblLiniiGrid.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Header clicks and a missing current row are filtered out the same way as on the reference
    ''' grid before Seteaza_Pret_Favorit is called.
    ''' </summary>
    Private Sub dgv_Pret_Favorit_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Pret_Favorit.CellDoubleClick
        If e.RowIndex < 0 OrElse dgv_Pret_Favorit.CurrentRow Is Nothing Then Exit Sub
        Seteaza_Pret_Favorit()
    End Sub

#End Region

End Class
