' Makes freight rows that describe the same resource carry one price, and manages the toolbar
' buttons that show groups of grid columns. UniformizarePreturiFraht builds a filter for the rows
' matching a given row and picks a price: a weighted average, or the price of one chosen row. It
' then either writes that price to the database once per alternative name, or changes each row's
' SporPret in memory. Every row it handles gets DeSters set. SetVizibilitateColoane_BazaPret
' rebuilds the standard and user group buttons, reselects the group saved in the registry through
' the click handler and merges the buttons into tsColoane. Under Option Compare Text, the = and <>
' comparisons on strings below ignore case.
Option Compare Text

Imports cm = GarneTo.FormatareControale.clsFormatareCheckBox
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilListePreturi_2012

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region "Variabile pentru formatarea butoanelor de coloane"
    ''' <summary>
    ''' A button's name is one of these prefixes, then the current grid type, then the group.
    ''' getItemCorespunzatorGrupColoane relies on this to tell group buttons from other items on the
    ''' merged strip.
    ''' </summary>
    Private Const _PrefixDenumireButoaneColoane_Standard As String = "tsb_Standard_GrupColoane_"
    Private Const _PrefixDenumireButoaneColoane_Utilizator As String = "tsb_Utilizator_GrupColoane_"

#End Region

    ''' <summary>
    ''' Functie statica ce va fi utilizata pentru uniformizarea preturilor de fraht
    ''' </summary>
    Private Shared Sub UniformizarePreturiFraht(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal tipLista As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal dtFraht As dsLista_2012.FrahtDataTable, ByVal monedaCalcul As String, ByVal linieFraht As dsLista_2012.FrahtRow, ByVal tipIdentificareResurse As frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse, ByVal tipPretDorit As frmTipUniformizarePreturi_2012.enum_TipPretDorit, ByVal tipUniformizare As frmTipUniformizarePreturi_2012.enum_TipUniformizare, ByVal resetareSporPret As Boolean, ByVal setarePretCuSpor As Boolean)
        ' These locals hold the chosen price and the values that go with it. They are filled from
        ' one source, either the weighted average or a single picked row, before the loop writes
        ' them to every row in the group.
        Dim denumire As String = ""
        Dim pretManually As Decimal = 0
        Dim monedaPret As String = ""
        Dim dataPret As Date = Today
        ' Stays PretAutomat unless the weighted-average branch switches it to PretManual. Later it
        ' decides which date, if any, goes into DataPretAuto.
        Dim sursaPretManual As String = utilListePreturi_2012.SursaPret.PretAutomat.ToString
        Dim grupMateriale As String = ""
        Dim ConsumCarburant As Decimal = 0
        Dim PretCarburant As Decimal = 0
        Dim MonedaCarburant As String = "lei"
        Dim PretManopera As Decimal = 0
        Dim MonedaManopera As String = "lei"
        Dim AlteCheltuieli As Decimal = 0
        Dim MonedaAlteCheltuieli As String = "lei"
        Dim StringCalcul As String = ""

        Dim whereFiltruCurent As String = ""
        Dim expresieCalculOriginala As String = ""

        ' The filter starts as "1=1" so that every condition can be appended with " AND ". Text
        ' values go through utilDB.OptimizareStrForSql before they are placed between the quotes.
        whereFiltruCurent = "1=1"
        If linieFraht.IsSimbolNull Then
            whereFiltruCurent &= " AND " & dtFraht.SimbolColumn.ColumnName & " IS NULL"
        Else
            whereFiltruCurent &= " AND " & dtFraht.SimbolColumn.ColumnName & " = '" & utilDB.OptimizareStrForSql(linieFraht.Simbol, True) & "'"
        End If

        ' The alternative name joins the filter in SimbolDenumireUM mode, or when the symbol is
        ' null or blank. A row with Simbol "" and UM "t" therefore matches only rows that also
        ' share its DenumireAlternativa. When the symbol is null, OrElse stops before Simbol.Trim
        ' is read.
        If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolDenumireUM OrElse (linieFraht.IsSimbolNull OrElse linieFraht.Simbol.Trim.Length = 0) Then
            If linieFraht.IsDenumireAlternativaNull Then
                whereFiltruCurent &= " AND " & dtFraht.DenumireAlternativaColumn.ColumnName & " IS NULL"
            Else
                whereFiltruCurent &= " AND " & dtFraht.DenumireAlternativaColumn.ColumnName & " = '" & utilDB.OptimizareStrForSql(linieFraht.DenumireAlternativa, True) & "'"
            End If
        End If

        If linieFraht.IsUMNull Then
            whereFiltruCurent &= " AND " & dtFraht.UMColumn.ColumnName & " IS NULL"
        Else
            whereFiltruCurent &= " AND " & dtFraht.UMColumn.ColumnName & " = '" & utilDB.OptimizareStrForSql(linieFraht.UM, True) & "'"
        End If

        ' The loop at the end sets DeSters on every row of the group. A row reached again by a
        ' later call therefore returns here, so each group is uniformized only once.
        If Not linieFraht.IsDeStersNull AndAlso linieFraht.DeSters = True Then
            Return
        End If

        ' The group includes the row itself, so one match means there is nothing to make uniform.
        If dtFraht.Select(whereFiltruCurent).Length <= 1 Then
            Exit Sub
        End If

        If tipPretDorit = frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMediuPonderat Then
            ' The quantity is tonne-kilometres: kilograms divided by 1000, times distance. The
            ' value total below is summed with DataTable.Compute over the same filter.
            Dim TotalCantitate As Decimal = dtFraht.Select(whereFiltruCurent).Sum(Function(r) Optim.getDecimalValue(r(dtFraht.GreutateCuSporColumn)) / 1000 * Optim.getDecimalValue(r(dtFraht.DistantaAutoColumn)))
            Dim TotalValoare As Decimal = Optim.getDecimalValue(dtFraht.Compute("SUM(" & dtFraht.ValoareInColumn.ColumnName & ")", whereFiltruCurent))
            ' With zero total tonne-kilometres no average can be taken, so the group is left as it
            ' is.
            If TotalCantitate <> 0 Then
                ' The remaining fields in this branch come from the row passed in, not from any
                ' row picked by price.
                denumire = linieFraht(dtFraht.DenumireAlternativaColumn.ColumnName).ToString
                ' Weighted by GreutateCuSpor / 1000 x DistantaAuto, as the freight's value is. Two
                ' rows of 2,000 kg at 2 and 3,000 kg at 3, both 10 km, with values 40 and 90 give
                ' 130 / (20 + 30) = 2.6.
                pretManually = TotalValoare / TotalCantitate
                ' The average uses the calculation currency passed in, not the currency of any
                ' row.
                monedaPret = monedaCalcul
                ' Marking the source as manual makes the update take its date from
                ' SetariFormatare, and only when PretManual_ModificareDataPret is set. In that
                ' mode the date read here is not written.
                dataPret = Optim.getDateValue(linieFraht(dtFraht.DataPretManualColumn.ColumnName))
                sursaPretManual = utilListePreturi_2012.SursaPret.PretManual.ToString
                ' A group name is looked for only when some row in the group lacks one. The
                ' largest non-null name is then used to fill it in. If every row already has a
                ' name, grupMateriale stays "" and the update leaves that column alone.
                If dtFraht.Select(dtFraht.DenumireGrupaMaterialeColumn.ColumnName & " Is NULL AND " & whereFiltruCurent).Length > 0 Then
                    grupMateriale = Optim.getStringValue(dtFraht.Compute("MAX(" & dtFraht.DenumireGrupaMaterialeColumn.ColumnName & ")", whereFiltruCurent & " AND NOT " & dtFraht.DenumireGrupaMaterialeColumn.ColumnName & " IS NULL"))
                End If
                ConsumCarburant = Optim.getDecimalValue(linieFraht("ConsumCarburant"))
                PretCarburant = Optim.getDecimalValue(linieFraht("PretCarburant"))
                MonedaCarburant = Optim.getStringValue(linieFraht("MonedaCarburant"))
                PretManopera = Optim.getDecimalValue(linieFraht("PretManopera"))
                MonedaManopera = Optim.getStringValue(linieFraht("MonedaPretManopera"))
                AlteCheltuieli = Optim.getDecimalValue(linieFraht("AlteCheltuieli"))
                MonedaAlteCheltuieli = Optim.getStringValue(linieFraht("MonedaAlteCheltuieli"))
                StringCalcul = linieFraht.Item(dtFraht.StringCalculColumn.ColumnName).ToString

            Else
                Exit Sub
            End If

        Else

            ' The group has at least two rows here (see the check above), so index 0 always
            ' exists. PretActual takes the row with the latest DataPretAuto, PretMaxim the highest
            ' PretUnitarIn, PretMinim the lowest, and any other choice the first row Select
            ' returns.
            Dim linieFrahtEdit As dsLista_2012.FrahtRow
            Select Case tipPretDorit
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretActual
                    linieFrahtEdit = dtFraht.Select(whereFiltruCurent, dtFraht.DataPretAutoColumn.ColumnName & " DESC")(0)
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMaxim
                    linieFrahtEdit = dtFraht.Select(whereFiltruCurent, dtFraht.PretUnitarInColumn.ColumnName & " DESC")(0)
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMinim
                    linieFrahtEdit = dtFraht.Select(whereFiltruCurent, dtFraht.PretUnitarInColumn.ColumnName & " ASC")(0)
                Case Else
                    linieFrahtEdit = dtFraht.Select(whereFiltruCurent)(0)
            End Select

            denumire = linieFrahtEdit(dtFraht.DenumireAlternativaColumn.ColumnName).ToString
            ' setarePretCuSpor chooses whether the price carried over includes the markup
            ' (PretAutoCuSpor) or not (PretAuto).
            If setarePretCuSpor = True Then
                pretManually = Optim.getDecimalValue(linieFrahtEdit(dtFraht.PretAutoCuSporColumn.ColumnName))
            Else
                pretManually = Optim.getDecimalValue(linieFrahtEdit(dtFraht.PretAutoColumn.ColumnName))
            End If
            ' Unlike the weighted branch, currency and date come from the chosen row.
            monedaPret = linieFrahtEdit(dtFraht.MonedaPretAutoColumn.ColumnName).ToString
            dataPret = Optim.getDateValue(linieFrahtEdit(dtFraht.DataPretAutoColumn.ColumnName))
            If dtFraht.Select(dtFraht.DenumireGrupaMaterialeColumn.ColumnName & " Is NULL AND " & whereFiltruCurent).Length > 0 Then
                grupMateriale = Optim.getStringValue(dtFraht.Compute("MAX(" & dtFraht.DenumireGrupaMaterialeColumn.ColumnName & ")", whereFiltruCurent & " AND NOT " & dtFraht.DenumireGrupaMaterialeColumn.ColumnName & " IS NULL"))
            End If
            ConsumCarburant = Optim.getDecimalValue(linieFrahtEdit("ConsumCarburant"))
            PretCarburant = Optim.getDecimalValue(linieFrahtEdit("PretCarburant"))
            MonedaCarburant = Optim.getStringValue(linieFrahtEdit("MonedaCarburant"))
            PretManopera = Optim.getDecimalValue(linieFrahtEdit("PretManopera"))
            MonedaManopera = Optim.getStringValue(linieFrahtEdit("MonedaPretManopera"))
            AlteCheltuieli = Optim.getDecimalValue(linieFrahtEdit("AlteCheltuieli"))
            MonedaAlteCheltuieli = Optim.getStringValue(linieFrahtEdit("MonedaAlteCheltuieli"))
            StringCalcul = linieFrahtEdit.Item(dtFraht.StringCalculColumn.ColumnName).ToString
        End If

            ' The loop reuses the parameter linieFraht as its variable, so all reads of the
            ' original row must come before this point. Sorting by alternative name puts equal
            ' names next to each other, which the check below depends on.
            Dim denumireAlternativaAnterioara As String = Nothing
            For Each linieFraht In dtFraht.Select(whereFiltruCurent, dtFraht.DenumireAlternativaColumn.ColumnName & " ASC")

            ' In ModificarePretResetareSporPret mode, only the first row of each run of equal
            ' names (compared without case) sends an update, so there is one database write per
            ' name. In PastrarePretSetareSporPret mode every row passes.
            If denumireAlternativaAnterioara Is Nothing OrElse linieFraht(dtFraht.DenumireAlternativaColumn.ColumnName).ToString <> denumireAlternativaAnterioara OrElse tipUniformizare = frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret Then
                denumireAlternativaAnterioara = linieFraht(dtFraht.DenumireAlternativaColumn.ColumnName).ToString
                Select Case tipUniformizare
                    Case frmTipUniformizarePreturi_2012.enum_TipUniformizare.ModificarePretResetareSporPret


                    Dim seturiCampuri_UpdatePret As String
                    ' The SET clause targets alias R. Decimals are written through
                    ' utilDB.VirgulaInPunctDec and text through OptimizareStrForSql, so the values
                    ' can be embedded in the SQL text.
                    seturiCampuri_UpdatePret = vbCrLf & "            R.PretAuto            = " & utilDB.VirgulaInPunctDec(pretManually) & _
                        vbCrLf & "       ,    R.MonedaPretAuto      = '" & utilDB.OptimizareStrForSql(monedaPret, True) & "'"

                    If sursaPretManual = utilListePreturi_2012.SursaPret.PretManual.ToString Then
                        If SetariFormatare.PretManual_ModificareDataPret = True Then
                            seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.DataPretAuto        = " & Optim.DataInString(SetariFormatare.PretManual_DataPret)
                        End If

                    Else
                        seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.DataPretAuto        = " & Optim.DataInString(dataPret)
                    End If

                    ' An empty grupMateriale means no row needed filling, so
                    ' DenumireGrupaMateriale is not touched.
                    If grupMateriale <> "" Then
                        seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.DenumireGrupaMateriale        = '" & utilDB.OptimizareStrForSql(grupMateriale, True) & "'"
                    End If


                    seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.ConsumCarburant     = " & utilDB.VirgulaInPunctDec(ConsumCarburant)
                    seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.PretCarburant       = " & utilDB.VirgulaInPunctDec(PretCarburant)
                    seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.MonedaCarburant     = '" & utilDB.OptimizareStrForSql(MonedaCarburant, True) & "'"
                    seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.PretManopera        = " & utilDB.VirgulaInPunctDec(PretManopera)
                    seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.MonedaPretManopera  = '" & utilDB.OptimizareStrForSql(MonedaManopera, True) & "'"
                    seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.AlteCheltuieli      = " & utilDB.VirgulaInPunctDec(AlteCheltuieli)
                    seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.MonedaAlteCheltuieli= '" & utilDB.OptimizareStrForSql(MonedaAlteCheltuieli, True) & "'"


                    seturiCampuri_UpdatePret &= vbCrLf & "       ,    R.StringCalcul        = '" & utilDB.OptimizareStrForSql(StringCalcul, True) & "'"

                    Dim whereHyperlink, whereAsocierePeDeviz As String
                    whereHyperlink = "" : whereAsocierePeDeviz = ""
                    ' whereHyperlink is built from the current loop row and is then the filter for
                    ' both updates below. The price and the optional reset therefore hit the same
                    ' database rows.
                    get_Where_Fraht_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieFraht, whereHyperlink, whereAsocierePeDeviz, tipLista, tipActualizare, tipIdentificareSalvare.ColoaneEditabile)
                    SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "R", seturiCampuri_UpdatePret, whereHyperlink)

                    '22.02.2011 - Resetarea sporului de pret este ceva obligatoriu care va fi tratata separat
                    If resetareSporPret Then

                        Dim seturiCampuri_UpdateSP As String
                        ' Only IndexTransport on alias LGRR is set to zero, using the same
                        ' whereHyperlink as the price update.
                        seturiCampuri_UpdateSP = vbCrLf & "         LGRR.IndexTransport      = " & utilDB.VirgulaInPunctDec(0)
                        SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "LGRR", seturiCampuri_UpdateSP, whereHyperlink)

                    End If


                    Case frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret

                    ' In SimbolUM mode the name is not part of the filter, so the rows may differ.
                    ' Each row takes the name of the source row, in memory only.
                    If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolUM Then linieFraht.DenumireAlternativa = denumire

                    ' The markup is recomputed so that PretUnitarIn × (1 + new/100) equals the
                    ' uniform price × (1 + old/100). With PretUnitarIn 100, price 120 and old 10:
                    ' (1.1 × 120 / 100 − 1) × 100 = 32, and 100 × 1.32 = 132 = 120 × 1.1. Rows
                    ' with a zero unit price keep their markup, which avoids dividing by zero.
                    If linieFraht.PretUnitarIn <> 0 Then
                        linieFraht.SporPret = (((1 + (linieFraht.SporPret / 100)) * pretManually) / linieFraht.PretUnitarIn - 1) * 100
                    End If

                End Select
            End If

            ' Every row of the group is marked, including those skipped by the name check, so the
            ' guard at the top returns for all of them.
            linieFraht.DeSters = True

        Next 'linieFraht
    End Sub

    Private Sub tsConfigurareSP_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsColoane.ItemClicked
        ' Clicks on items that are not column-group buttons of the current grid type are ignored.
        If getItemCorespunzatorGrupColoane(e.ClickedItem) = False Then
            Exit Sub
        End If

        Dim btnClickedCoordonator As ToolStripButton
        btnClickedCoordonator = DirectCast(e.ClickedItem, ToolStripButton)

        '1. Primul pas il reprezinta "debifarea" tuturor nodurilor
        For Each item As ToolStripItem In DirectCast(sender, ToolStrip).Items
            If getItemCorespunzatorGrupColoane(item) = False Then Continue For
            If TypeOf item Is ToolStripButton Then
                Dim itemButon As ToolStripButton = DirectCast(item, ToolStripButton)
                itemButon.Checked = False
            End If
        Next

        ' The first loop has just unchecked the clicked button as well, so this toggle always
        ' leaves it checked. Clicking the active group again keeps it selected.
        btnClickedCoordonator.Checked = Not btnClickedCoordonator.Checked

        '1. Al doilea pas il reprezinta parcurgerea celorlalte noduri, recalculandu-se vizibilitatea acestora
        For Each item As ToolStripItem In DirectCast(sender, ToolStrip).Items
            If getItemCorespunzatorGrupColoane(item) = False Then Continue For
            If TypeOf item Is ToolStripButton Then
                Dim itemButon As ToolStripButton = DirectCast(item, ToolStripButton)
                If itemButon.Checked = False Then
                    'se ascund coloanele grupurilor nebifate
                    For Each col As DataGridViewColumn In DirectCast(itemButon.Tag, List(Of DataGridViewColumn))
                        col.Visible = itemButon.Checked
                    Next
                End If
            End If
        Next


        Dim idxEditabil As Integer
        ' This counts the columns without a group ('-') that are shown editable (E) or read-only
        ' (R). The selected group's columns get display indexes starting right after them. With 4
        ' such columns, the group's first column takes index 4, then 5, and so on.
        idxEditabil = Optim.getIntegerValue(getTabelConfigurareColoane(getTipGridCurent).Compute("COUNT(Pozitie)", "GrupColoane='-' AND " & getColoanaVizibilitate(_tipLista, _tipActualizare) & " IN('E','R')"))

        '2. Se va seta vizibilitatea coloanelor
        For Each col As DataGridViewColumn In DirectCast(btnClickedCoordonator.Tag, List(Of DataGridViewColumn))
            col.Visible = btnClickedCoordonator.Checked
            col.DisplayIndex = idxEditabil
            idxEditabil += 1
        Next

        gridCurent.AutoResizeColumnHeadersHeight()


        ' The button text is saved under the grid's column-set registry path.
        ' SetVizibilitateColoane_BazaPret reads it back to select the same group.
        cm.regKey_DevizD_Value(frmLista_ConfigurareSeturiColoane.getCaleRegistriColoane(_tipLista, _tipActualizare, getTipGridCurent), "GrupColoaneSelectat_ConfigurareSP") = btnClickedCoordonator.Text
    End Sub


    ''' <summary>
    ''' Both prefixes are combined with the current grid type, so buttons that belong to another
    ''' grid type return False.
    ''' </summary>
    Private Function getItemCorespunzatorGrupColoane(ByVal item As ToolStripItem) As Boolean
        Return item.Name.StartsWith(_PrefixDenumireButoaneColoane_Standard & getTipGridCurent.ToString) Or item.Name.StartsWith(_PrefixDenumireButoaneColoane_Utilizator & getTipGridCurent.ToString)
    End Function


#Region "Proceduri pentru formatarea dinamica a coloanei"
    Private Sub SetVizibilitateColoane_BazaPret()
        ' Items merged into tsColoane are returned first, so clearing and rebuilding
        ' tsGrupuriColoane works on every item. The strip merged in is named: Mono's one-argument
        ' form throws while nothing is merged yet, as at the first fill. Mono's ToolStrip reverts
        ' only the items of its first merge (others throw), so each fill's buttons go on a new strip.
        System.Windows.Forms.ToolStripManager.RevertMerge(tsColoane, tsGrupuriColoane)

        'Eliberarea datelor care se afla in tsGrupuriColoane
        tsGrupuriColoane.Items.Clear()
        ' The cleared strip is replaced by a new one, so the next Merge uses a strip that was
        ' never merged before.
        tsGrupuriColoane = New ToolStrip

        'Se ataseaza coloanele standard
        AdaugaButoaneColoane_Standard_BazaPret()

        'Se ataseaza coloanele setate de utilizator....
        AdaugaButoaneColoane_Utilizator_BazaPret()


        Dim idx As Integer = 0
        Dim grupsel As String

        ' "novalue" is compared as the registry helper's result when nothing was saved. In that
        ' case the "Valori" group is chosen.
        grupsel = cm.regKey_DevizD_Value(frmLista_ConfigurareSeturiColoane.getCaleRegistriColoane(_tipLista, _tipActualizare, getTipGridCurent), "GrupColoaneSelectat_ConfigurareSP").ToString
        If grupsel = "novalue" Then grupsel = "Valori"

        'Se va trece la band-ul care contine coloanele editabile
        For Each itemBara As ToolStripButton In tsGrupuriColoane.Items
            If itemBara.Text = grupsel Then idx = tsGrupuriColoane.Items.IndexOf(itemBara)
        Next
        ' The click handler is called directly with this strip as sender. Its loops run over the
        ' new buttons, and the saved group's columns are shown before the buttons are merged into
        ' tsColoane.
        tsConfigurareSP_ItemClicked(tsGrupuriColoane, New ToolStripItemClickedEventArgs(tsGrupuriColoane.Items(idx)))

        System.Windows.Forms.ToolStripManager.Merge(tsGrupuriColoane, tsColoane)

    End Sub

    ''' <summary>
    ''' Walks the configuration rows that have a group, in Pozitie order, keeping only columns
    ''' marked E or R. Rows of the same group find the existing button by name and add their column
    ''' to the list in its Tag. The result is one button per group, with its columns in position
    ''' order.
    ''' </summary>
    Private Sub AdaugaButoaneColoane_Standard_BazaPret()
        Dim col As DataGridViewColumn
        Dim butonGrupColoane As ToolStripButton

        Dim denumireRowButonGrupColoane As String
        For Each rowMeniuLista As dsLista_2012.MeniuListaResRow In getTabelConfigurareColoane(getTipGridCurent).Select("GrupColoane<>'-'", "Pozitie")
            col = gridCurent.Columns(rowMeniuLista.DenumireColoana)
            Dim coloanaVizibilitate As String = rowMeniuLista(getColoanaVizibilitate(_tipLista, _tipActualizare)).ToString
            If coloanaVizibilitate = "E" OrElse coloanaVizibilitate = "R" Then
                denumireRowButonGrupColoane = _PrefixDenumireButoaneColoane_Standard & getTipGridCurent.ToString & rowMeniuLista.GrupColoane.Replace(" ", "_")
                butonGrupColoane = DirectCast(tsGrupuriColoane.Items.Item(denumireRowButonGrupColoane), System.Windows.Forms.ToolStripButton)
                If butonGrupColoane Is Nothing Then
                    butonGrupColoane = New System.Windows.Forms.ToolStripButton
                    butonGrupColoane.AutoSize = True
                    butonGrupColoane.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
                    butonGrupColoane.Name = denumireRowButonGrupColoane
                    ' When text is shown on the bar, or the bar is at least 32 high, spaces in the
                    ' group name become line breaks so the label wraps onto several lines.
                    butonGrupColoane.Text = IIf(SetariFormatare.AfiseazaTextButonBara Or SetariFormatare.InaltimeButonBara >= 32, rowMeniuLista.GrupColoane.Replace(" ", vbCrLf), rowMeniuLista.GrupColoane).ToString
                    butonGrupColoane.Visible = True
                    butonGrupColoane.Tag = New List(Of DataGridViewColumn)
                    tsGrupuriColoane.Items.Add(butonGrupColoane)
                End If
                DirectCast(butonGrupColoane.Tag, List(Of DataGridViewColumn)).Add(col)

            End If
        Next
    End Sub

    ''' <summary>
    ''' Each user set becomes its own button, in Pozitie order, named after its registry key. Its
    ''' column list comes from the values stored under that key.
    ''' </summary>
    Private Sub AdaugaButoaneColoane_Utilizator_BazaPret()
        Dim tabelSeturiColoana As New dsLista_2012.SetariUtilizatorDataTable
        frmLista_ConfigurareSeturiColoane.FilldtSetariColoaneUtilizator(tabelSeturiColoana, _tipLista, _tipActualizare, getTipGridCurent)

        Dim denumireRowButonGrupColoane As String
        Dim butonGrupColoane As System.Windows.Forms.ToolStripButton
        For Each rowSeturiColoana As dsLista_2012.SetariUtilizatorRow In tabelSeturiColoana.Select("", "Pozitie")
            denumireRowButonGrupColoane = _PrefixDenumireButoaneColoane_Utilizator & getTipGridCurent.ToString & rowSeturiColoana.NumeRegistru
            butonGrupColoane = New System.Windows.Forms.ToolStripButton
            butonGrupColoane.AutoSize = True
            butonGrupColoane.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            butonGrupColoane.Name = denumireRowButonGrupColoane
            butonGrupColoane.Text = rowSeturiColoana.Denumire
            butonGrupColoane.Visible = True
            butonGrupColoane.Tag = New List(Of DataGridViewColumn)
            tsGrupuriColoane.Items.Add(butonGrupColoane)

            'Similar setarii pentru coloane, se va face o ordonare dupa pozitie si se va proceda la modificarea ordinii coloanelor
            'in DataGridView.
            Dim coloaneOrdonare As New dsLista_2012.ColoaneOrdonareDataTable

            Dim numeColoanaCurenta As String
            Dim ordineColoanaCurenta As Integer
            ' For each value under the set's key, the first three characters of the name are
            ' parsed as the order. The rest after the prefix length is the column name, and the
            ' value is read as a visibility flag defaulting to False.
            For Each setareSeturiColoana As cm.ValoriRegistri_DevizD In cm.GetValoriRegistri_DevizD(frmLista_ConfigurareSeturiColoane.getCaleRegistriColoane(_tipLista, _tipActualizare, getTipGridCurent) & "\" & rowSeturiColoana.NumeRegistru)
                numeColoanaCurenta = setareSeturiColoana.Nume.Substring(frmLista_ConfigurareSeturiColoane.getPrefixSetareColoana(0).Length)
                ordineColoanaCurenta = Optim.getIntegerValue(setareSeturiColoana.Nume.Substring(0, 3))
                coloaneOrdonare.AddColoaneOrdonareRow(ordineColoanaCurenta, numeColoanaCurenta, Optim.getBoolValue(setareSeturiColoana.Valoare, False))
            Next setareSeturiColoana

            Dim col As System.Windows.Forms.DataGridViewColumn
            ' Columns are added in stored order. Names missing from the grid, and columns flagged
            ' as hidden, are left out of the group.
            For Each oderColoane As dsLista_2012.ColoaneOrdonareRow In coloaneOrdonare.Select("", "Pozitie")
                col = gridCurent.Columns.Item(oderColoane.NumeColoana)
                If col IsNot Nothing AndAlso oderColoane.Vizibil Then
                    DirectCast(butonGrupColoane.Tag, List(Of DataGridViewColumn)).Add(col)
                End If
            Next
        Next rowSeturiColoana

    End Sub

#End Region

    ''' <summary>
    ''' The dialog is modal, so the buttons are rebuilt only after the user closes it. This picks up
    ''' any sets they added or changed.
    ''' </summary>
    Private Sub tsbConfigurareGrupuriColoaneConfigurareSP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbConfigurareGrupuriColoaneConfigurareSP.Click
        Dim frmConfigurareColoane As New frmLista_ConfigurareSeturiColoane(_tipLista, _tipActualizare, getTipGridCurent)
        frmConfigurareColoane.ShowDialog()
        frmConfigurareColoane.Dispose()

        'Modificarea vizibilitatii coloanelor
        SetVizibilitateColoane_BazaPret()

    End Sub

    Private Sub tsbtnConfigurareSP_AutosizeColoane_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnConfigurareSP_AutosizeColoane.Click

        Dim latimeColoana As Integer
        For Each col As DataGridViewColumn In gridCurent.Columns
            ' Each column is fitted to all its cells, then capped at two thirds of the grid width.
            ' On a grid 900 wide, a column that would grow to 750 is set to 600.
            gridCurent.AutoResizeColumn(col.Index, DataGridViewAutoSizeColumnMode.AllCells)
            latimeColoana = col.Width
            If latimeColoana > CInt(gridCurent.Width * 2 / 3) Then latimeColoana = CInt(gridCurent.Width * 2 / 3)
            col.Width = latimeColoana
        Next

    End Sub

    Private Sub tsbtnConfigurareSP_Salvare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnConfigurareSP_Salvare.Click

        Dim locatieRegistriBazaPret As String
        locatieRegistriBazaPret = utilListePreturi_2012.GetLocatieRegistriBazaPret(_tipLista)

        For Each col As DataGridViewColumn In gridCurent.Columns

            ' Each column's width is stored under the base-price registry location, in the Coloane
            ' key for the current grid type, with the column name as the value name.
            cm.regKey_DevizD_Value(locatieRegistriBazaPret & "\Coloane\" & NumeDeBaza(getTipGridCurent), col.Name) = col.Width

        Next

    End Sub
End Class
