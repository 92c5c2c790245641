' Fills and rescales prices, aliases and weights for the equipment, transport and freight grids of
' the list form. The shared "Seteaza" methods pick either the selected grid rows or all rows, cast
' each to its typed dataset row, ask utilListePreturi_2012 for a query against the price sources,
' run it through a SqlDataAdapter and copy values from one result row, or from an aggregate, back
' into the dataset row. The "IndexPreturi" methods instead multiply the current price of the
' selected rows by a percentage from getProcentActuailzarePreturi, which either asks the user for
' a number or opens the surcharge calculator with totals of the selected lines. Column names are
' built by putting a price prefix, such as "Decontare_" or the one from getPrefixColoanaPret, in
' front of a base name, so the same code can write either price set. Option Compare Text makes
' string comparisons such as the prefix test case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the Alias of the first row returned by the equipment source query into
    ''' DenumireAlternativa; a row whose query string is empty or returns no rows keeps its current
    ''' alias.
    ''' </summary>
    Private Shared Sub SeteazaAliasAutomatUtilaj(ByRef dgv As DataGridViewExport, ByVal parametri As utilListePreturi_2012.parametriSetarePretAutomat)
        Dim lstRows As IEnumerable
        ' The wait cursor is set before the Try, so the Finally puts back the default cursor even
        ' when a query, fill or cast throws partway through the loop.
        dgv.Cursor = Cursors.WaitCursor

        Try

            ' When the mode is not "selected lines", every grid row is processed, whether or not
            ' it is selected.
            If parametri._tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.LiniileSelectate Then
                lstRows = dgv.SelectedRows
            Else
                lstRows = dgv.Rows
            End If
            Dim grdRow As DataGridViewRow
            Dim drUtilaj As dsLista_2012.UtilajRow
            For Each grdRow In lstRows
                ' The double cast assumes each grid row is bound to a DataRowView over a Utilaj
                ' row; any other bound item makes CType throw.
                drUtilaj = CType(CType(grdRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)

                Dim sql As String
                ' An empty query string is the signal that this row cannot be looked up, and the
                ' row is skipped without touching the database.
                sql = utilListePreturi_2012.getSQLFillUtilajTehnologicDinSurse(drUtilaj, parametri, 0, "", 0, False, "", "")
                If sql.Length > 0 Then

                    Dim tbl As New DataTable
                    ' A new adapter and table are created per row, so N rows mean N separate
                    ' queries; SqlDataAdapter.Fill opens and closes its own connection.
                    Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                    da.Fill(tbl)

                    ' Select() with no filter returns every row in table order, so the alias comes
                    ' from whichever row the query returned first.
                    If tbl.Select.Length > 0 Then
                        Dim dr As DataRow = tbl.Select()(0)
                        drUtilaj.DenumireAlternativa = dr.Item("Alias").ToString
                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Rescales the price of the selected equipment rows only, ignoring any all-rows mode; e.g.
    ''' price 200 with procent 5 becomes 200 * (1 + 5/100) = 210, and procent -100 gives 0.
    ''' </summary>
    Private Sub IndexPreturiUtilaj(ByVal tip As tipIndexarePret)
        Dim procent As Decimal = getProcentActuailzarePreturi(tip)

        ' A zero percentage, which is also what comes back when either dialog is cancelled, leaves
        ' every row and date untouched.
        If procent = 0 Then Exit Sub

        Dim grdRow As DataGridViewRow
        Dim drUtilaj As dsLista_2012.UtilajRow

        For Each grdRow In dgv_Utilaj.SelectedRows
            drUtilaj = CType(CType(grdRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)

            ' Read and write both go through the prefixed column, so only the price set chosen by
            ' getPrefixColoanaPret changes; the arithmetic stays in Decimal.
            drUtilaj.Item(getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(drUtilaj.Item(getPrefixColoanaPret & "Pret")) * (1 + procent / 100)

            ' Today carries no time part, so the stamp records only the day the price was changed.
            drUtilaj.Item(getPrefixColoanaPret & "DataSetarePret") = Today
        Next
    End Sub

    ''' <summary>
    ''' Writes the price, currency and price date chosen by parametri._tipPret into the columns
    ''' named by prefixColoanaPret, and records tipPret's enum name in the unprefixed SursaPret
    ''' column.
    ''' </summary>
    Private Shared Sub SeteazaPretAutomatTransport(ByRef dgv As DataGridViewExport, ByVal parametri As utilListePreturi_2012.parametriSetarePretAutomat, ByVal prefixColoanaPret As String, ByVal tipPret As utilListePreturi_2012.SursaPret)
        Dim lstRows As IEnumerable
        dgv.Cursor = Cursors.WaitCursor
        Try
            If parametri._tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.LiniileSelectate Then
                lstRows = dgv.SelectedRows
            Else
                lstRows = dgv.Rows
            End If
            Dim grdRow As DataGridViewRow
            Dim drTransport As dsLista_2012.TransportRow
            For Each grdRow In lstRows
                ' Because of AndAlso, the settlement cell is only looked up by name when the
                ' prefix is "Decontare_", so the grid needs that column only for settlement fills.
                If prefixColoanaPret = "Decontare_" AndAlso grdRow.Cells("dgcol_Transport_Decontare_Pret").ReadOnly Then
                    'daca este decontare si pretul este read only
                    '    inseamna ca avem doar cantitatea
                    '    si nu mai putem sa setam pretul automat
                    Continue For
                End If
                drTransport = CType(CType(grdRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)

                Dim sql As String
                ' Unlike the alias fill, the price prefix is passed to the query builder, so the
                ' lookup can differ between price sets.
                sql = utilListePreturi_2012.getSQLFillTransportDinSurse(drTransport, parametri, 0, "", 0, False, "", prefixColoanaPret)
                If sql.Length > 0 Then


                    Dim tbl As New DataTable
                    Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                    da.Fill(tbl)

                    If tbl.Select.Length > 0 Then
                        ' These starting values are overwritten by every Case branch below before
                        ' the row is written.
                        Dim pret As Decimal = 0
                        Dim monedaPret As String = "lei"
                        Dim dataPret As Date = Now

                        Select Case parametri._tipPret
                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.UltimulPret
                                ' Sorting by Data descending puts the newest quoted price first,
                                ' and its own price, currency and date are taken.
                                Dim dr As DataRow = tbl.Select("", "Data DESC")(0)
                                pret = Optim.getDecimalValue(dr.Item("Pret"))
                                monedaPret = dr.Item("Moneda").ToString
                                dataPret = Optim.getDateValue(dr.Item("Data"))

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.PretMaxOra
                                ' The highest PretConvertit decides the row, but the original Pret
                                ' and Moneda are copied; e.g. 100 EUR converted to 500 beats 450
                                ' lei, so 100 EUR is written.
                                Dim dr As DataRow = tbl.Select("", "PretConvertit DESC")(0)
                                pret = Optim.getDecimalValue(dr.Item("Pret"))
                                monedaPret = dr.Item("Moneda").ToString
                                dataPret = Optim.getDateValue(dr.Item("Data"))

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu
                                ' The average is over PretConvertit of all returned rows, so it is
                                ' written in lei and dated now; e.g. converted values 500 and 450
                                ' give 475 lei.
                                pret = Optim.getDecimalValue(tbl.Compute("AVG(PretConvertit)", ""))
                                monedaPret = "lei"
                                dataPret = Now

                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.PretMinOra
                                ' Same as the maximum case but ascending, so with the example
                                ' above 450 lei would be written.
                                Dim dr As DataRow = tbl.Select("", "PretConvertit ASC")(0)
                                pret = Optim.getDecimalValue(dr.Item("Pret"))
                                monedaPret = dr.Item("Moneda").ToString
                                dataPret = Optim.getDateValue(dr.Item("Data"))

                        End Select


                        ' All four price fields are written together so price, currency and date
                        ' always come from the same choice.
                        drTransport.Item(prefixColoanaPret & "Pret") = pret
                        drTransport.Item(prefixColoanaPret & "Moneda") = monedaPret
                        drTransport.Item(prefixColoanaPret & "DataPret") = dataPret
                        ' SursaPret has no prefix, so an automatic fill of either price set
                        ' overwrites the source recorded by the other.
                        drTransport.Item("SursaPret") = tipPret.ToString
                        drTransport.Item(prefixColoanaPret & "DataSetarePret") = Today
                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as the equipment alias fill but over transport rows; the empty last argument means
    ''' no price prefix is passed to the query builder.
    ''' </summary>
    Private Shared Sub SeteazaAliasAutomatTransport(ByRef dgv As DataGridViewExport, ByVal parametri As utilListePreturi_2012.parametriSetarePretAutomat)
        Dim lstRows As IEnumerable
        dgv.Cursor = Cursors.WaitCursor

        Try

            If parametri._tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.LiniileSelectate Then
                lstRows = dgv.SelectedRows
            Else
                lstRows = dgv.Rows
            End If
            Dim grdRow As DataGridViewRow
            Dim drTransport As dsLista_2012.TransportRow
            For Each grdRow In lstRows
                drTransport = CType(CType(grdRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)

                Dim sql As String
                ' The Alias column is read from the first row the transport source query returns.
                sql = utilListePreturi_2012.getSQLFillTransportDinSurse(drTransport, parametri, 0, "", 0, False, "", "")
                If sql.Length > 0 Then

                    Dim tbl As New DataTable
                    Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                    da.Fill(tbl)

                    If tbl.Select.Length > 0 Then
                        Dim dr As DataRow = tbl.Select()(0)
                        drTransport.DenumireAlternativa = dr.Item("Alias").ToString
                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Same rescaling as for equipment, applied to the prefixed price of the selected transport
    ''' rows, with the change date stamped as today.
    ''' </summary>
    Private Sub IndexPreturiTransport(ByVal tip As tipIndexarePret)
        Dim procent As Decimal = getProcentActuailzarePreturi(tip)

        If procent = 0 Then Exit Sub


        Dim grdRow As DataGridViewRow
        Dim drTRA As dsLista_2012.TransportRow

        For Each grdRow In dgv_Transport.SelectedRows
            drTRA = CType(CType(grdRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)

            drTRA.Item(getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(drTRA.Item(getPrefixColoanaPret & "Pret")) * (1 + procent / 100)
            drTRA.Item(getPrefixColoanaPret & "DataSetarePret") = Today
        Next
    End Sub

    ''' <summary>
    ''' Freight prices go to the PretAuto, MonedaPretAuto and DataPretAuto columns under the given
    ''' prefix; SursaPret and DataSetarePret are not written here.
    ''' </summary>
    Private Shared Sub SeteazaPretAutomatFraht(ByRef dgv As DataGridViewExport, ByVal parametri As utilListePreturi_2012.parametriSetarePretAutomat, ByVal prefixColoanaPret As String, ByVal tipPret As utilListePreturi_2012.SursaPret)
        Dim lstRows As IEnumerable
        dgv.Cursor = Cursors.WaitCursor
        Try
            If parametri._tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.LiniileSelectate Then
                lstRows = dgv.SelectedRows
            Else
                lstRows = dgv.Rows
            End If
            Dim drFraht As dsLista_2012.FrahtRow
            Dim grdRow As DataGridViewRow
            For Each grdRow In lstRows
                ' Freight uses its own settlement column name, dgcol_Fraht_Decontare_PretAuto, for
                ' the read-only test.
                If prefixColoanaPret = "Decontare_" AndAlso grdRow.Cells("dgcol_Fraht_Decontare_PretAuto").ReadOnly Then
                    'daca este decontare si pretul este read only
                    '    inseamna ca avem doar cantitatea
                    '    si nu mai putem sa setam pretul automat
                    Continue For
                End If

                drFraht = CType(CType(grdRow.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)

                Dim sql As String
                ' The freight query is built from the row alone, filtered by code; the parametri
                ' object does not reach it.
                sql = utilListePreturi_2012.getSQLFillFrahtDinSurse(drFraht, 0, False, "", utilListePreturi_2012.tipFiltruSelectat.Cod)
                If sql.Length > 0 Then


                    Dim tbl As New DataTable
                    Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                    da.Fill(tbl)

                    If tbl.Select.Length > 0 Then
                        Dim pret As Decimal = 0
                        Dim monedaPret As String = "lei"
                        Dim dataPret As Date = Now

                        Select Case parametri._tipPret
                            Case utilListePreturi_2012.parametriSetarePretAutomat.tipPret.UltimulPret
                                ' Empty filter and sort keep table order, so the first returned
                                ' row supplies Fraht and MonedaFraht.
                                Dim dr As DataRow = tbl.Select("", "")(0)
                                pret = Optim.getDecimalValue(dr.Item("Fraht"))
                                monedaPret = dr.Item("MonedaFraht").ToString
                                ' The price date is set to the current day rather than read from
                                ' the source row.
                                dataPret = Today
                        End Select

                        drFraht.Item(prefixColoanaPret & "PretAuto") = pret
                        drFraht.Item(prefixColoanaPret & "MonedaPretAuto") = monedaPret
                        drFraht.Item(prefixColoanaPret & "DataPretAuto") = dataPret

                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Scales the prefixed PretAuto of the selected freight rows by the percentage; unlike
    ''' equipment and transport, no change date is stamped.
    ''' </summary>
    Private Sub IndexPreturiFraht(ByVal tip As tipIndexarePret)
        Dim procent As Decimal = getProcentActuailzarePreturi(tip)

        If procent = 0 Then Exit Sub

        Dim grdRow As DataGridViewRow
        Dim drFraht As dsLista_2012.FrahtRow

        For Each grdRow In dgv_Fraht.SelectedRows
            drFraht = CType(CType(grdRow.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)

            ' E.g. PretAuto 80 with procent -10 becomes 80 * 0.9 = 72.
            drFraht.Item(getPrefixColoanaPret & "PretAuto") = Optim.getDecimalValue(drFraht.Item(getPrefixColoanaPret & "PretAuto")) * (1 + procent / 100)
        Next

    End Sub


    ''' <summary>
    ''' Uses the same freight source query as the price fill but copies Greutate into
    ''' GreutateFaraSpor; it takes the row mode directly instead of a parametri object.
    ''' </summary>
    Private Shared Sub SeteazaGreutateMaterialDinSurse(ByRef dgv As DataGridViewExport, ByVal tipLiniiGrid As utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid)
        Dim lstRows As IEnumerable
        dgv.Cursor = Cursors.WaitCursor
        Try
            If tipLiniiGrid = utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.LiniileSelectate Then
                lstRows = dgv.SelectedRows
            Else
                lstRows = dgv.Rows
            End If
            Dim grdRow As DataGridViewRow
            Dim drFraht As dsLista_2012.FrahtRow
            For Each grdRow In lstRows

                drFraht = CType(CType(grdRow.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)

                Dim sql As String
                sql = utilListePreturi_2012.getSQLFillFrahtDinSurse(drFraht, 0, False, "", utilListePreturi_2012.tipFiltruSelectat.Cod)
                If sql.Length > 0 Then


                    Dim tbl As New DataTable
                    Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                    da.Fill(tbl)

                    If tbl.Select.Length > 0 Then
                        Dim greutate As Decimal = 0

                        Dim dr As DataRow = tbl.Select("", "")(0)
                        greutate = Optim.getDecimalValue(dr.Item("Greutate"))

                        ' GreutateFaraSpor has no price prefix, so the weight is the same
                        ' whichever price set is being edited.
                        drFraht.GreutateFaraSpor = greutate
                    End If
                End If
            Next
        Finally
            dgv.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns the percentage by which callers scale prices, used as 1 + procent/100; 0 means no
    ''' change and is returned when tip matches neither case or the user cancels.
    ''' </summary>
    Private Function getProcentActuailzarePreturi(ByVal tip As frmLista_2012.tipIndexarePret) As Decimal
        getProcentActuailzarePreturi = 0

        Select Case tip
            Case frmLista_2012.tipIndexarePret.Calculat
                Dim dtRealizat As New dsDeviz.TotaluriDecontDataTable
                Dim lngNrLiniiSelectate As Long = 0
                Dim vDenRealizat As Decimal = 0
                Dim colRealizat As String

                ' In the Realizari editor the quantity comes from the Realizat column; otherwise
                ' from CantitateCuSpor, or GreutateCuSpor for freight, which is measured by
                ' weight.
                Select Case getTipGridCurent()
                    Case utilListePreturi_2012.tipTabel.Material
                        If _tipLista = enum_TipEditor.Realizari Then
                            colRealizat = _dtMaterial.RealizatColumn.ColumnName
                        Else
                            colRealizat = _dtMaterial.CantitateCuSporColumn.ColumnName
                        End If
                        ' Two calls per grid fill the totals rows keyed "FaraRecap" and "CuRecap",
                        ' which are looked up again by those keys after the Select; the value
                        ' column uses the current price prefix.
                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Material, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtMaterial.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.Material, "FaraRecap")

                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Material, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtMaterial.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.Material, "CuRecap")

                    Case utilListePreturi_2012.tipTabel.Manopera
                        If _tipLista = enum_TipEditor.Realizari Then
                            colRealizat = _dtManopera.RealizatColumn.ColumnName
                        Else
                            colRealizat = _dtManopera.CantitateCuSporColumn.ColumnName
                        End If
                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Manopera, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtManopera.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.Manopera, "FaraRecap")

                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Manopera, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtManopera.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.Manopera, "CuRecap")

                    Case utilListePreturi_2012.tipTabel.Utilaj
                        If _tipLista = enum_TipEditor.Realizari Then
                            colRealizat = _dtUtilaj.RealizatColumn.ColumnName
                        Else
                            colRealizat = _dtUtilaj.CantitateCuSporColumn.ColumnName
                        End If
                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Utilaj, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtUtilaj.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.utilaj, "FaraRecap")

                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Utilaj, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtUtilaj.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.utilaj, "CuRecap")

                    Case utilListePreturi_2012.tipTabel.TRA
                        If _tipLista = enum_TipEditor.Realizari Then
                            colRealizat = _dtTransport.RealizatColumn.ColumnName
                        Else
                            colRealizat = _dtTransport.CantitateCuSporColumn.ColumnName
                        End If
                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Transport, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtTransport.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.Transport, "FaraRecap")

                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Transport, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtTransport.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.Transport, "CuRecap")

                    Case utilListePreturi_2012.tipTabel.Fraht
                        If _tipLista = enum_TipEditor.Realizari Then
                            colRealizat = _dtFraht.RealizatColumn.ColumnName
                        Else
                            colRealizat = _dtFraht.GreutateCuSporColumn.ColumnName
                        End If
                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Fraht, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtFraht.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.Fraht, "FaraRecap")

                        Me.getValoareTotalaLiniiSelectate(
                            dtRealizat, dgv_Fraht, lngNrLiniiSelectate, vDenRealizat,
                            colRealizat, getPrefixColoanaPret & _dtFraht.ValoareInColumn.ColumnName,
                            enum_TipResursaSelectat.Fraht, "CuRecap")
                End Select


                ' The two totals rows provide the without-recap and with-recap inputs for the
                ' calculator.
                Dim drRealizatFaraSpor As dsDeviz.TotaluriDecontRow = dtRealizat.FindByTip("FaraRecap")
                Dim drRealizatCuSpor As dsDeviz.TotaluriDecontRow = dtRealizat.FindByTip("CuRecap")

                Dim vDenFrahtFaraSpor As Decimal = 0
                Dim vDenFrahtCuSpor As Decimal = 0
                Dim vDenTRAFaraSpor As Decimal = 0
                Dim vDenTRACuSpor As Decimal = 0
                ' The Transport total is routed to the TRA slot or the freight slot by current
                ' grid and the other stays 0; e.g. on the freight grid a total of 1200 becomes
                ' vDenFrahtFaraSpor = 1200 with vDenTRAFaraSpor = 0.
                Select Case getTipGridCurent()
                    Case utilListePreturi_2012.tipTabel.TRA
                        vDenTRAFaraSpor = drRealizatFaraSpor.Transport
                        vDenTRACuSpor = drRealizatCuSpor.Transport

                    Case utilListePreturi_2012.tipTabel.Fraht
                        vDenFrahtFaraSpor = drRealizatFaraSpor.Transport
                        vDenFrahtCuSpor = drRealizatCuSpor.Transport
                End Select

                ' The VAT rate of the node selected in trvDevize is read from Structura and handed
                ' to the calculator.
                Dim tvaCurent As Decimal = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & Me.trvDevize.SelectedDataSourceNode.codNod))
                ' The without-recap input set built from the totals row; the sixth value is passed
                ' as 0.
                Dim impValoriCalculSporFaraSpor As New frmCalculSporuri.clsImputValoriCalculSporuri(drRealizatFaraSpor.Material, drRealizatFaraSpor.Manopera, drRealizatFaraSpor.Utilaj, vDenTRAFaraSpor, vDenFrahtFaraSpor, 0, drRealizatFaraSpor.Greutate_Materiale, drRealizatFaraSpor.Ore_Manopera)
                Dim impValoriCalculSporCuSpor As New frmCalculSporuri.clsImputValoriCalculSporuri(drRealizatCuSpor.Material, drRealizatCuSpor.Manopera, drRealizatCuSpor.Utilaj, vDenTRACuSpor, vDenFrahtCuSpor, 0, drRealizatCuSpor.Greutate_Materiale, drRealizatCuSpor.Ore_Manopera)


                ' The calculator runs in price-surcharge mode and also receives the selected line
                ' count and the realized value gathered above.
                Dim frmCalcSporuri As frmCalculSporuri = frmCalculSporuri.getInstance(impValoriCalculSporFaraSpor, Nothing, impValoriCalculSporCuSpor, Nothing, tvaCurent, frmCalculSporuri.TipSporireValori.CalculSporPreturi, lngNrLiniiSelectate, vDenRealizat)
                If frmCalcSporuri.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Only the surcharge matching the current grid is returned; any others the
                    ' user set in the dialog are ignored.
                    Select Case getTipGridCurent()
                        Case utilListePreturi_2012.tipTabel.Material
                            getProcentActuailzarePreturi = frmCalcSporuri.SporMaterial
                        Case utilListePreturi_2012.tipTabel.Manopera
                            getProcentActuailzarePreturi = frmCalcSporuri.SporManopera
                        Case utilListePreturi_2012.tipTabel.Utilaj
                            getProcentActuailzarePreturi = frmCalcSporuri.SporUtilaj
                        Case utilListePreturi_2012.tipTabel.TRA
                            getProcentActuailzarePreturi = frmCalcSporuri.SporTransport_TRA
                        Case utilListePreturi_2012.tipTabel.Fraht
                            getProcentActuailzarePreturi = frmCalcSporuri.SporTransport_Fraht
                    End Select

                End If


            Case frmLista_2012.tipIndexarePret.Procentual
                ' Procentual mode asks for a single number with a percent label; a cancelled
                ' dialog leaves the result at 0.
                Dim ip As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Indexare", "Introduceti procentul cu care se vor indexa preturile resurselor selectate", "%")
                If ip.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Suma is converted to Decimal with CType, so the value entered is used as a
                    ' percentage, e.g. 7.5 means 7.5%.
                    getProcentActuailzarePreturi = CType(ip.Suma, Decimal)
                End If
        End Select
    End Function
End Class
