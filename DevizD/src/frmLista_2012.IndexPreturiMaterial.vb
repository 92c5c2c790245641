' Adjusts and fills unit prices on the rows of the material, labor and equipment grids, writing
' into the typed dsLista_2012 row behind each grid row. Percentage indexing multiplies the current
' price of the selected rows. The automatic routines build a SQL query per row with a helper, fill
' a DataTable and either pick one source row (latest by date, lowest or highest converted price)
' or average the converted prices, then write price, currency, dates and source. Column names are
' built from a prefix, so the same routine can target either the plain or the "Decontare_" price
' columns. Option Compare Text makes the "=" string comparisons in this file case-insensitive.
Option Compare Text

Imports System.Windows.Forms
Imports GarneTo.Utilitare.utilListePreturi_2012
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports CommonControlsSharp

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region "Pret automat"

#Region "Pret automat - pe mat/man/util"

#Region "Material"

    ''' <summary>
    ''' Asks for an indexing percentage and applies it to the selected material rows only. A result
    ''' of 0 leaves every price untouched. Example: price 200 with procent 10 becomes 200 * 1.1 =
    ''' 220, and with procent -5 it becomes 190.
    ''' </summary>
    Private Sub IndexPreturiMaterial(ByVal tip As tipIndexarePret)
        Dim procent As Decimal = getProcentActuailzarePreturi(tip)
        If procent = 0 Then
            Exit Sub
        End If

        For Each row As DataGridViewRow In dgv_Material.SelectedRows
            ' The grid is expected to be bound through a DataView, so each DataBoundItem is a
            ' DataRowView whose Row is a typed MaterialRow.
            Dim matRow As dsLista_2012.MaterialRow = DirectCast(CType(row.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)

            ' The column is chosen at run time from getPrefixColoanaPret, so indexing hits
            ' whichever price set the form currently exposes.
            matRow(getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(matRow(getPrefixColoanaPret & "Pret")) * (1 + procent / 100)
            ' Stamps the prefixed setting date so the change can be told apart from the price's
            ' own DataPret.
            matRow(getPrefixColoanaPret & "DataSetarePret") = Date.Today
        Next
    End Sub

    ''' <summary>
    ''' Builds a pipe-delimited list of the fields the user chose in the dialog, then reloads those
    ''' fields on the selected rows of the current grid. Example: choosing name and price gives
    ''' "|Denumire||Pret|". The first assignment uses "=" rather than "&amp;=" because it is the
    ''' first piece and starts the string. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub ReinitializareParametriiMateriale()
        Dim frm As New frmReinitializareParametri
        Dim filtruParametriiReinitializati As String = ""
        If frm.ShowDialog() = DialogResult.OK Then
            If frm.getDenumire = True Then filtruParametriiReinitializati = "|Denumire|"
            If frm.getum = True Then filtruParametriiReinitializati &= "|UM|"
            If frm.getPretUnitar = True Then filtruParametriiReinitializati &= "|Pret|"
            ReinitializareValoriParametriiMateriale(gridCurent, utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.liniiselectate, filtruParametriiReinitializati)
        End If
    End Sub

    ''' <summary>
    ''' Fills DenumireAlternativa on material rows from the Alias column of the first row the source
    ''' query returns. Rows are all grid rows or only the selected ones, according to
    ''' parametri._tipLiniiGrid. Being Shared, it works only on the grid and parameters passed in.
    ''' </summary>
    Private Shared Sub SeteazaAliasAutomatMaterial(ByRef dgv As DataGridViewExport, _
                                                   ByVal parametri As utilListePreturi_2012.parametriSetarePretAutomat)

        ' The wait cursor covers one database round trip per row. The Finally below restores it
        ' even when a query or a cast throws.
        dgv.Cursor = Cursors.WaitCursor

        Try
            Dim liniiGridProcesare As IEnumerable
            If parametri._tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.liniiselectate Then
                liniiGridProcesare = dgv.SelectedRows
            Else
                liniiGridProcesare = dgv.Rows
            End If

            For Each row As DataGridViewRow In liniiGridProcesare
                Dim matRow As dsLista_2012.MaterialRow = DirectCast(CType(row.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                ' An empty query string means no source applies to this row. That row is skipped
                ' and keeps its current alias.
                Dim sqlQuery As String = getSQLFillMaterialTehnologicDinSurse(matRow, parametri, 0, "", 0, False, "", "", True)
                If sqlQuery.Length > 0 Then
                    Dim tabelPreturi As New DataTable
                    ' Each adapter is built from the connection string and opens and closes its
                    ' own connection inside Fill. Rows are therefore fetched one by one with no
                    ' shared connection.
                    Dim da As New SqlDataAdapter(sqlQuery, utilDB.dataBaseConnectionString)
                    da.Fill(tabelPreturi)

                    Dim arr() As DataRow
                    ' Select() with no filter or sort returns the rows in table order, so "first"
                    ' means the first row as the query delivered it.
                    arr = tabelPreturi.Select()
                    If arr.Length > 0 Then
                        Dim rAux As DataRow = arr(0)
                        matRow.DenumireAlternativa = rAux("Alias").ToString
                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Sets automatic prices on material rows. The source rows for each row come from the query
    ''' helper, and parametri._tipPret decides how one price is drawn from them. If _tipPret matches
    ''' none of the cases, the defaults 0, "lei", the current time and an empty partner name are
    ''' written.
    ''' </summary>
    Private Shared Sub SeteazaPretAutomatMaterial(ByRef dgv As DataGridViewExport, _
                                                  ByVal parametri As utilListePreturi_2012.parametriSetarePretAutomat, _
                                                  ByVal prefixColoanaPret As String, _
                                                  ByVal tipPret As utilListePreturi_2012.SursaPret)

        dgv.Cursor = Cursors.WaitCursor

        Try
            Dim liniiGridProcesare As IEnumerable
            If parametri._tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.liniiselectate Then
                liniiGridProcesare = dgv.SelectedRows
            Else
                liniiGridProcesare = dgv.Rows
            End If

            For Each row As DataGridViewRow In liniiGridProcesare

                ' When the settlement columns are the target, a row whose settlement price cell is
                ' read-only in the grid is left alone. With Option Compare Text the prefix match
                ' ignores case.
                If prefixColoanaPret = "Decontare_" AndAlso row.Cells("dgcol_Material_Decontare_Pret").ReadOnly Then Continue For

                Dim matRow As dsLista_2012.MaterialRow = DirectCast(CType(row.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                Dim sqlQuery As String = getSQLFillMaterialTehnologicDinSurse(matRow, parametri, 0, "", 0, False, "", prefixColoanaPret, True)
                If sqlQuery.Length > 0 Then
                    Dim tabelPreturi As New DataTable
                    Dim da As New SqlDataAdapter(sqlQuery, utilDB.dataBaseConnectionString)
                    da.Fill(tabelPreturi)

                    ' An empty result leaves the row unchanged: no price, date or source is
                    ' written.
                    If tabelPreturi.Select.Length > 0 Then
                        Dim pretUnitar As Decimal = 0
                        Dim moneda As String = "lei"
                        Dim dataPret As Date = Now
                        Dim denumire As String = ""
                        Select Case parametri._tipPret
                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.ultimulPret
                                ' Sorting by Data descending and taking element 0 gives the most
                                ' recent price; with equal dates the pick among them is not fixed.
                                Dim rAux As DataRow = tabelPreturi.Select("", "Data DESC")(0)
                                ' Supplier offer prices are divided by Raport to get a per-unit
                                ' figure. Example: Pret 50 with Raport 10 gives 5.
                                If parametri._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.oferteMaterialFurnizori Then
                                    pretUnitar = Optim.getDecimalValue(rAux("Pret")) / Optim.getDecimalValue(rAux("Raport"), 1)
                                Else
                                    pretUnitar = Optim.getDecimalValue(rAux("Pret"))
                                End If
                                moneda = rAux("Moneda").ToString
                                dataPret = Optim.getDateValue(rAux("Data"))
                                denumire = rAux("Furnizor").ToString

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMinim
                                ' The lowest PretConvertit picks the row, but that row's own Pret
                                ' and Moneda are written. Example: 100 EUR (PretConvertit 490)
                                ' against 450 lei picks the 450 lei row and writes 450 with "lei".
                                ' The Raport division is not applied here, unlike the latest-price
                                ' case.
                                Dim rAux As DataRow = tabelPreturi.Select("", "PretConvertit ASC")(0)

                                pretUnitar = Optim.getDecimalValue(rAux("Pret"))
                                moneda = rAux("Moneda").ToString
                                dataPret = Optim.getDateValue(rAux("Data"))
                                denumire = rAux("Furnizor").ToString

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMediu
                                ' The average uses PretConvertit across every returned row and is
                                ' written with currency "lei", the current time and the fixed
                                ' label "Pret mediu". Example: 490 and 450 give 470.
                                pretUnitar = Optim.getDecimalValue(tabelPreturi.Compute("AVG(PretConvertit)", ""))
                                moneda = "lei"
                                dataPret = Now
                                denumire = "Pret mediu"

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMaxim
                                Dim rAux As DataRow = tabelPreturi.Select("", "PretConvertit DESC")(0)

                                pretUnitar = Optim.getDecimalValue(rAux("Pret"))
                                moneda = rAux("Moneda").ToString
                                dataPret = Optim.getDateValue(rAux("Data"))
                                denumire = rAux("Furnizor").ToString

                        End Select
                        ' Price, currency, price date and partner go to the prefixed columns.
                        ' SursaPret has no prefix, so the source is shared by both price sets and
                        ' the last run overwrites it.
                        matRow(prefixColoanaPret & "Pret") = pretUnitar
                        matRow(prefixColoanaPret & "Moneda") = moneda
                        matRow(prefixColoanaPret & "DataPret") = dataPret
                        matRow(prefixColoanaPret & "DenumirePartener") = denumire
                        matRow("SursaPret") = tipPret.ToString()
                        matRow(prefixColoanaPret & "DataSetarePret") = Date.Today
                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the chosen fields (name, unit, price) from the most recent source row for each
    ''' processed material row. The query uses the parameters stored on the reference menu item and
    ''' the form's current prefix. The results are written to the typed, unprefixed properties.
    ''' </summary>
    Private Sub ReinitializareValoriParametriiMateriale(ByRef dgv As DataGridViewExport, _
                                                         ByVal tipLiniiGrid As utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid, _
                                                         ByVal campuriReinitializare As String)

        dgv.Cursor = Cursors.WaitCursor

        Try
            Dim liniiGridProcesare As IEnumerable
            If tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.liniiselectate Then
                liniiGridProcesare = dgv.SelectedRows
            Else
                liniiGridProcesare = dgv.Rows
            End If

            For Each row As DataGridViewRow In liniiGridProcesare
                Dim matRow As dsLista_2012.MaterialRow = DirectCast(DirectCast(row.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)

                ' The reference menu item's Tag must hold a parametriSetarePretAutomat; DirectCast
                ' throws on any other type. The last argument is False here, while the alias and
                ' price routines pass True.
                Dim sqlQuery As String = getSQLFillMaterialTehnologicDinSurse(matRow, DirectCast(tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat), 0, "", 0, False, "", getPrefixColoanaPret, False)
                If sqlQuery.Length > 0 Then
                    Dim tabelPreturi As New DataTable
                    Dim da As New SqlDataAdapter(sqlQuery, utilDB.dataBaseConnectionString)
                    da.Fill(tabelPreturi)

                    If tabelPreturi.Select.Length > 0 Then
                        ' Only the newest row by Data is used, whatever price type the stored
                        ' parameters name.
                        Dim rAux As DataRow = tabelPreturi.Select("", "Data DESC")(0)

                        ' The pipes around each name stop one field name from matching inside
                        ' another. Each flag is tested on its own, so any combination works.
                        If campuriReinitializare.IndexOf("|Denumire|") > -1 Then
                            Dim denumire As String = Optim.getStringValue(rAux("Denumire"))
                            matRow.DenumireAlternativa = denumire
                        End If

                        If campuriReinitializare.IndexOf("|UM|") > -1 Then
                            Dim um As String = Optim.getStringValue(rAux("UM"))
                            matRow.UM = um
                        End If

                        ' Reloading the price also replaces currency, partner and price date, and
                        ' marks the source as dinReferinta from utilListePreturi (not the _2012
                        ' enum).
                        If campuriReinitializare.IndexOf("|Pret|") > -1 Then
                            Dim pretUnitar As Decimal = Optim.getDecimalValue(rAux("Pret"))
                            matRow.Pret = pretUnitar
                            Dim moneda As String = Optim.getStringValue(rAux("Moneda"))
                            matRow.Moneda = moneda
                            Dim denumire As String = Optim.getStringValue(rAux("Furnizor"))
                            matRow.DenumirePartener = denumire
                            Dim dataPret As Date = Optim.getDateValue(rAux("Data"))
                            matRow.DataPret = dataPret

                            matRow.SursaPret = utilListePreturi.SursaPret.dinReferinta.ToString
                            matRow.DataSetarePret = Date.Today
                        End If

                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Manopera"

    ''' <summary>
    ''' Same as material indexing but over the selected rows of dgv_Manopera. Example: 80 with
    ''' procent 25 becomes 100.
    ''' </summary>
    Private Sub IndexPreturiManopera(ByVal tip As tipIndexarePret)
        Dim procent As Decimal = getProcentActuailzarePreturi(tip)
        If procent = 0 Then
            Exit Sub
        End If

        For Each row As DataGridViewRow In dgv_Manopera.SelectedRows
            Dim manRow As dsLista_2012.ManoperaRow = DirectCast(CType(row.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)

            manRow(getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(manRow(getPrefixColoanaPret & "Pret")) * (1 + procent / 100)
            manRow(getPrefixColoanaPret & "DataSetarePret") = Date.Today
        Next
    End Sub

    ''' <summary>
    ''' Labor counterpart of the material alias routine. The first source row's Alias goes into
    ''' DenumireAlternativa.
    ''' </summary>
    Private Shared Sub SeteazaAliasAutomatManopera(ByRef dgv As DataGridViewExport, _
                                                   ByVal parametri As utilListePreturi_2012.parametriSetarePretAutomat)

        dgv.Cursor = Cursors.WaitCursor

        Try
            Dim liniiGridProcesare As IEnumerable
            If parametri._tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.liniiselectate Then
                liniiGridProcesare = dgv.SelectedRows
            Else
                liniiGridProcesare = dgv.Rows
            End If

            For Each row As DataGridViewRow In liniiGridProcesare
                Dim manRow As dsLista_2012.ManoperaRow = DirectCast(CType(row.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                ' The labor query helper takes one argument fewer than the material one; an empty
                ' prefix is passed, as in the material alias routine.
                Dim sqlQuery As String = getSQLFillManoperaDinSurse(manRow, parametri, 0, "", 0, False, "", "")
                If sqlQuery.Length > 0 Then
                    Dim tabelPreturi As New DataTable
                    Dim da As New SqlDataAdapter(sqlQuery, utilDB.dataBaseConnectionString)
                    da.Fill(tabelPreturi)

                    Dim arr() As DataRow
                    arr = tabelPreturi.Select()
                    If arr.Length > 0 Then
                        Dim rAux As DataRow = arr(0)
                        manRow.DenumireAlternativa = rAux("Alias").ToString
                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Labor counterpart of the material price routine. It writes no partner name column, and the
    ''' latest price takes Pret as returned, with no Raport division.
    ''' </summary>
    Private Shared Sub SeteazaPretAutomatManopera(ByRef dgv As DataGridViewExport, _
                                                  ByVal parametri As utilListePreturi_2012.parametriSetarePretAutomat, _
                                                  ByVal prefixColoanaPret As String, _
                                                  ByVal tipPret As utilListePreturi_2012.SursaPret)

        dgv.Cursor = Cursors.WaitCursor

        Try
            Dim liniiGridProcesare As IEnumerable
            If parametri._tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.liniiselectate Then
                liniiGridProcesare = dgv.SelectedRows
            Else
                liniiGridProcesare = dgv.Rows
            End If

            For Each row As DataGridViewRow In liniiGridProcesare

                ' Rows whose labor settlement price cell is read-only are skipped only when the
                ' settlement prefix is the target.
                If prefixColoanaPret = "Decontare_" AndAlso row.Cells("dgcol_Manopera_Decontare_Pret").ReadOnly Then Continue For

                Dim manRow As dsLista_2012.ManoperaRow = DirectCast(CType(row.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                Dim sqlQuery As String = getSQLFillManoperaDinSurse(manRow, parametri, 0, "", 0, False, "", prefixColoanaPret)
                If sqlQuery.Length > 0 Then
                    Dim tabelPreturi As New DataTable
                    Dim da As New SqlDataAdapter(sqlQuery, utilDB.dataBaseConnectionString)
                    da.Fill(tabelPreturi)

                    If tabelPreturi.Select.Length > 0 Then
                        Dim pretUnitar As Decimal = 0
                        Dim moneda As String = "lei"
                        Dim dataPret As Date = Now
                        Select Case parametri._tipPret
                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.ultimulPret
                                ' Latest by Data; the first row after the descending sort wins.
                                Dim rAux As DataRow = tabelPreturi.Select("", "Data DESC")(0)

                                pretUnitar = Optim.getDecimalValue(rAux("Pret"))
                                moneda = rAux("Moneda").ToString
                                dataPret = Optim.getDateValue(rAux("Data"))

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMinim
                                ' The lowest converted price selects the row, but the row's own
                                ' price and currency are stored.
                                Dim rAux As DataRow = tabelPreturi.Select("", "PretConvertit ASC")(0)

                                pretUnitar = Optim.getDecimalValue(rAux("Pret"))
                                moneda = rAux("Moneda").ToString
                                dataPret = Optim.getDateValue(rAux("Data"))

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMediu
                                ' Average of PretConvertit over all returned rows, labelled "lei"
                                ' and dated now. An unmatched _tipPret keeps the defaults 0, "lei"
                                ' and now.
                                pretUnitar = Optim.getDecimalValue(tabelPreturi.Compute("AVG(PretConvertit)", ""))
                                moneda = "lei"
                                dataPret = Now

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMaxim
                                Dim rAux As DataRow = tabelPreturi.Select("", "PretConvertit DESC")(0)

                                pretUnitar = Optim.getDecimalValue(rAux("Pret"))
                                moneda = rAux("Moneda").ToString
                                dataPret = Optim.getDateValue(rAux("Data"))
                        End Select
                        ' There is no DenumirePartener write for labor. SursaPret is unprefixed
                        ' and shared by both price sets.
                        manRow(prefixColoanaPret & "Pret") = pretUnitar
                        manRow(prefixColoanaPret & "Moneda") = moneda
                        manRow(prefixColoanaPret & "DataPret") = dataPret
                        manRow("SursaPret") = tipPret.ToString()
                        manRow(prefixColoanaPret & "DataSetarePret") = Date.Today
                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Utilaj"

    ''' <summary>
    ''' Equipment counterpart of the material price routine, using the equipment query helper. It
    ''' writes the partner name and, unlike material, never divides by Raport.
    ''' </summary>
    Private Shared Sub SeteazaPretAutomatUtilaj(ByRef dgv As DataGridViewExport, _
           ByVal parametri As utilListePreturi_2012.parametriSetarePretAutomat, _
           ByVal prefixColoanaPret As String, _
           ByVal tipPret As utilListePreturi_2012.SursaPret)

        dgv.Cursor = Cursors.WaitCursor

        Try
            Dim liniiGridProcesare As IEnumerable
            If parametri._tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.liniiselectate Then
                liniiGridProcesare = dgv.SelectedRows
            Else
                liniiGridProcesare = dgv.Rows
            End If

            For Each row As DataGridViewRow In liniiGridProcesare

                ' Rows whose equipment settlement price cell is read-only are skipped when
                ' targeting the settlement columns.
                If prefixColoanaPret = "Decontare_" AndAlso row.Cells("dgcol_Utilaj_Decontare_Pret").ReadOnly Then Continue For

                Dim utlRow As dsLista_2012.UtilajRow = DirectCast(CType(row.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                Dim sqlQuery As String = getSQLFillUtilajTehnologicDinSurse(utlRow, parametri, 0, "", 0, False, "", prefixColoanaPret)
                If sqlQuery.Length > 0 Then
                    Dim tabelPreturi As New DataTable
                    Dim da As New SqlDataAdapter(sqlQuery, utilDB.dataBaseConnectionString)
                    da.Fill(tabelPreturi)

                    If tabelPreturi.Select.Length > 0 Then
                        Dim pretUnitar As Decimal = 0
                        Dim moneda As String = "lei"
                        Dim dataPret As Date = Now
                        Dim denumire As String = ""
                        Select Case parametri._tipPret
                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.ultimulPret
                                ' Latest by Data; the supplier's name comes from the Furnizor
                                ' column of that same row.
                                Dim rAux As DataRow = tabelPreturi.Select("", "Data DESC")(0)

                                pretUnitar = Optim.getDecimalValue(rAux("Pret"))
                                moneda = rAux("Moneda").ToString
                                dataPret = Optim.getDateValue(rAux("Data"))
                                denumire = rAux("Furnizor").ToString

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMinim
                                Dim rAux As DataRow = tabelPreturi.Select("", "PretConvertit ASC")(0)

                                pretUnitar = Optim.getDecimalValue(rAux("Pret"))
                                moneda = rAux("Moneda").ToString
                                dataPret = Optim.getDateValue(rAux("Data"))
                                denumire = rAux("Furnizor").ToString

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMediu
                                ' The average is labelled "Pret mediu" in place of a supplier
                                ' name, since it comes from no single row.
                                pretUnitar = Optim.getDecimalValue(tabelPreturi.Compute("AVG(PretConvertit)", ""))
                                moneda = "lei"
                                dataPret = Now
                                denumire = "Pret mediu"

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMaxim
                                Dim rAux As DataRow = tabelPreturi.Select("", "PretConvertit DESC")(0)

                                pretUnitar = Optim.getDecimalValue(rAux("Pret"))
                                moneda = rAux("Moneda").ToString
                                dataPret = Optim.getDateValue(rAux("Data"))
                                denumire = rAux("Furnizor").ToString
                        End Select
                        ' Same write pattern as material: the prefixed price fields, then the
                        ' shared SursaPret, then today's setting date.
                        utlRow(prefixColoanaPret & "Pret") = pretUnitar
                        utlRow(prefixColoanaPret & "Moneda") = moneda
                        utlRow(prefixColoanaPret & "DataPret") = dataPret
                        utlRow(prefixColoanaPret & "DenumirePartener") = denumire
                        utlRow("SursaPret") = tipPret.ToString()
                        utlRow(prefixColoanaPret & "DataSetarePret") = Date.Today
                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#End Region

#End Region

End Class
