' Loads and edits the materials price list in a form that shows material, labour, equipment,
' transport, freight and beneficiary grids for the estimates or settlements under the structure
' picked in a tree. Set_TipDecont_CoduriCurente_Decont_Deviz turns the selected tree node into
' comma-separated estimate codes (_coduriDeviz), settlement codes (_coduriDecont) and a settlement
' type (_tipActualizare). FillMaterial reads those fields, so they must be set before it runs.
' FillMaterial builds and runs the SQL, binds _dtMaterial to dgv_Material, colours the rows,
' reapplies expressions and reloads the automatic-price settings from the registry into menu item
' Tags. The grid event handlers mark edited prices as manual, writing to "Decontare_" columns in
' settlement mode through getPrefixColoanaPret. Option Compare Text makes every string comparison
' in this file case-insensitive.
Option Compare Text

Imports GarneTo.FormatareControale
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp

Imports Excel = Microsoft.Office.Interop.Excel
Imports PMClase

Imports GarneTo.PMClase
Imports GarneTo.PMComun
Imports GarneTo.Diagnoza


Partial Public Class frmLista_2012

#Region "Interfata utilizator"

#Region "Coduri componente"

    '*** Actualizare : Deviz + Decont, DecontActual
    Private Sub Set_TipDecont_CoduriCurente_Decont_Deviz()
        '   setare coduri devize-decont pentru actualizare
        Dim codStructura As Long = CType(trvDevize, GarneTo.DataSourceComponents.dataSourceTreeView).SelectedDataSourceNode.codNod
        Dim s_codNodDeviz As String

        ' Only the three estimate list types and the settlement list are handled; any other
        ' _tipLista leaves _coduriDeviz, _coduriDecont and _tipActualizare exactly as a previous
        ' call left them.
        Select Case _tipLista
            Case enum_TipEditor.ListaMateriale_2012, enum_TipEditor.ListaManopera_2012, enum_TipEditor.ListaUtilaj_2012
                ' The selected code is concatenated directly with the result of
                ' getCoduriSubStructuri, with no separator added here, so any separator has to
                ' come from that returned string.
                Dim sNPCStructuriSelectate As String = codStructura & GarneTo.Utilitare.UtilInv.getCoduriSubStructuri(codStructura.ToString, True, False, "")
                '   obtin devizele incluse in structura selectata
                s_codNodDeviz = UtilInv.getCoduriDeviz(sNPCStructuriSelectate)

                ' actualizez variabila deviz; a structure without estimates gets "0", as the
                ' settlement list below seeds its IN() list, so the fill finds no rows.
                _coduriDeviz = If(s_codNodDeviz.Length > 0, s_codNodDeviz, "0")
                ' In estimate mode the settlement list is emptied and _tipActualizare is not
                ' touched, so the SQL builder gets only estimate codes plus whatever settlement
                ' type was last stored.
                _coduriDecont = ""

            Case enum_TipEditor.ListaDecont_2012
                ' Drops the columns of whichever grid the radio buttons currently select;
                ' FillMaterial regenerates dgv_Material columns through GenerareColoane after
                ' binding.
                gridCurent.Columns.Clear()
                ' Seeded with "0" so the IN() list is never empty and each later code can be
                ' appended with a leading ", ". For example, a level 1001 node with children 7 and
                ' 9 gives "0, 7, 9".
                Dim coduriStructuri$ = "0"
                ' The Nivel of the selected structure decides which depth below it supplies the
                ' structure codes; in every branch except 1002 the selected node's own code is not
                ' added, only descendants at one fixed depth.
                Dim nivelStructura As Long = getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructura))
                Select Case nivelStructura
                    ' Replaces the "0" seed outright, so the list holds just the selected node.
                    Case 1002
                        coduriStructuri = codStructura.ToString ' adaug nodul selectat

                    ' Collects only great-grandchildren (three levels down); nodes at the upper
                    ' two levels contribute nothing.
                    Case 1011
                        For Each node As GarneTo.DataSourceComponents.DataSourceTreeNode In CType(trvDevize, GarneTo.DataSourceComponents.dataSourceTreeView).SelectedDataSourceNode.Nodes
                            For Each nodChld As GarneTo.DataSourceComponents.DataSourceTreeNode In node.Nodes
                                For Each nodChChld As GarneTo.DataSourceComponents.DataSourceTreeNode In nodChld.Nodes
                                    '   listez toate codurile structurilor incluse "jos" + nodul selectat
                                    coduriStructuri &= ", " & nodChChld.codNod
                                Next
                            Next
                        Next

                    ' Collects only direct children of the selected node.
                    Case 1001
                        For Each nodChld As GarneTo.DataSourceComponents.DataSourceTreeNode In CType(trvDevize, GarneTo.DataSourceComponents.dataSourceTreeView).SelectedDataSourceNode.Nodes
                            '   listez toate codurile structurilor incluse "jos" + nodul selectat
                            coduriStructuri &= ", " & nodChld.codNod
                        Next

                    ' Every other level collects grandchildren (two levels down).
                    Case Else
                        For Each node As GarneTo.DataSourceComponents.DataSourceTreeNode In CType(trvDevize, GarneTo.DataSourceComponents.dataSourceTreeView).SelectedDataSourceNode.Nodes
                            For Each nodChld As GarneTo.DataSourceComponents.DataSourceTreeNode In node.Nodes
                                '   listez toate codurile structurilor incluse "jos" + nodul selectat
                                coduriStructuri &= ", " & nodChld.codNod
                            Next
                        Next

                End Select

                ' Returns one row per settlement–estimate link, so a settlement linked to several
                ' estimates appears several times and its code repeats in _coduriDecont.
                Dim sSql$ = vbTab & "SELECT LDD.codDecont, LDD.codDeviz, D.TipDecont" & vbCrLf & _
                            vbTab & "FROM Link_Decont_Deviz AS LDD " & vbCrLf & _
                            vbTab & vbTab & "INNER JOIN Decont AS D" & vbCrLf & _
                            vbTab & vbTab & vbTab & " ON LDD.codDecont = D.codDecont " & vbCrLf & _
                            vbTab & "WHERE D.codStructura IN(" & coduriStructuri & ")"
                ' The adapter is given a connection string, so it creates its own connection and
                ' Fill opens and closes it.
                Dim da As New SqlDataAdapter(sSql, utilDB.dataBaseConnectionString)
                Dim dt As New DataTable
                da.Fill(dt)

                ' actualizez variabila deviz
                _coduriDeviz = ""
                _coduriDecont = ""
                ' Select() with no filter returns all rows; the two lists are built in parallel,
                ' and the length of _coduriDeviz serves as the "first row" test. With rows
                ' (10,100,2), (11,101,2), (12,102,3) the result is _coduriDecont "10, 11, 12",
                ' _coduriDeviz "100, 101, 102", and _tipActualizare is 2 until the third row sets
                ' it to TOATE. With no rows both lists stay "" and _tipActualizare keeps its
                ' earlier value.
                For Each drv As DataRow In dt.Select
                    If _coduriDeviz.Length > 0 Then
                        '   adaug separator
                        _coduriDecont &= ", "
                        _coduriDeviz &= ", "
                    Else
                        '   prima valoare -> setez si tip actualizare (tip decont) 
                        _tipActualizare = drv("TipDecont")
                    End If
                    '   adaug cod components
                    _coduriDecont &= drv("codDecont").ToString
                    _coduriDeviz &= drv("codDeviz").ToString

                    '   daca tipuri decont diferite -> actualizare : toate 
                    If _tipActualizare <> CLng(drv("TipDecont")) Then
                        _tipActualizare = enum_tipDecont.TOATE
                    End If
                Next

        End Select
    End Sub

#End Region


    ''' <summary>
    ''' Shows the warning only for the settlement list; the stored checkbox state and result from
    ''' SetAplVolatile are handed to the dialog with the "Nu ma mai intreba" label, and the other
    ''' list types show nothing.
    ''' </summary>
    Public Sub AfiseazaAvertizarePretReadOnly()
        Select Case _tipLista

            Case enum_TipEditor.ListaDecont_2012
                GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(SetAplVolatile.edResListaDecontareModificarePretNepermis.bifat, _
                                                              SetAplVolatile.edResListaDecontareModificarePretNepermis.rezultat, "Nu ma mai intreba", _
                                                              "Acest tip de decont nu permite modificarea preturilor la resursele decontate.", _
                                                              "Avertisment", _
                                                              MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select

    End Sub

    ''' <summary>
    ''' identifica si returneaza grid-ul curent (material, manopera, utilaj, transport, fraht, beneficiar
    ''' </summary>
    ''' <returns>graid curent selectat</returns>
    Public Function getTipGridCurent() As utilListePreturi_2012.tipTabel
        ' Materiale
        Select Case True
            ' Select Case True returns the first checked radio button in this order; if none is
            ' checked, the function ends without a Return and yields the enum's default value.
            Case rbtMateriale.Checked
                Return utilListePreturi_2012.tipTabel.materiale
                ' Manopera
            Case rbtManopera.Checked
                Return utilListePreturi_2012.tipTabel.manopera
                ' Utilaj
            Case rbtUtilaj.Checked
                Return utilListePreturi_2012.tipTabel.utilaj
                ' Transport
            Case rbtTransport.Checked
                Return utilListePreturi_2012.tipTabel.transport
                ' Fraht
            Case rbtFraht.Checked
                Return utilListePreturi_2012.tipTabel.fraht
                ' Beneficiar
            Case rbtBeneficiar.Checked
                Return utilListePreturi_2012.tipTabel.beneficiar
        End Select
    End Function

    ''' <summary>
    ''' returneaza liniile curente grid (subtabel)
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property getLiniiCurenteGrid() As List(Of DataGridViewRow)
        Get
            Dim selectedRows As New List(Of DataGridViewRow)
            For Each r As DataGridViewRow In gridCurent.SelectedRows
                selectedRows.Add(r)
            Next
            ' Fallback for when no whole row is selected, e.g. only a cell is selected; the
            ' current row is returned if it exists and has a valid index, otherwise the list is
            ' empty.
            If selectedRows.Count = 0 Then
                ' niciun rand nu e selectat => nu exista coloane vizibile => nu exista randuri vizibile
                If gridCurent.CurrentRow IsNot Nothing AndAlso gridCurent.CurrentRow.Index >= 0 Then
                    ' daca e selectata o linie goala (adaugare linie goala) atunci o adaug
                    selectedRows.Add(gridCurent.CurrentRow)
                End If
            End If
            Return selectedRows
        End Get
    End Property

    ''' <summary>
    ''' returneaza obiectul grid curent selectat
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property gridCurent() As GarneTo.Utilitare.DataGridViewExport
        Get
            ' There is no Case Else, so a grid type outside these six makes the property return
            ' Nothing.
            Select Case getTipGridCurent()
                Case utilListePreturi_2012.tipTabel.materiale
                    Return dgv_Material

                Case utilListePreturi_2012.tipTabel.manopera
                    Return dgv_Manopera

                Case utilListePreturi_2012.tipTabel.utilaj
                    Return dgv_Utilaj

                Case utilListePreturi_2012.tipTabel.transport
                    Return dgv_Transport

                Case utilListePreturi_2012.tipTabel.fraht
                    Return dgv_Fraht

                Case utilListePreturi_2012.tipTabel.beneficiar
                    Return dgv_Beneficiar

            End Select
        End Get
    End Property


    ''' <summary>
    ''' Settlement lists keep their prices in columns prefixed "Decontare_", so callers build names
    ''' like "Decontare_DataPret" instead of "DataPret".
    ''' </summary>
    Public ReadOnly Property getPrefixColoanaPret() As String
        Get
            Select Case _tipLista
                Case enum_TipEditor.ListaDecont_2012
                    Return "Decontare_"
                Case Else
                    Return ""
            End Select
        End Get
    End Property

#End Region

#Region "Procesare date"

#Region "Fill Tabel"

    Private Sub FillMaterial()
        ' Cleared first so the status bar stays empty when column generation returns False and
        ' nothing is loaded.
        stpNumarRes.Text = ""
        ' generez coloane
        If utilListePreturi_2012.FillTabeleColoaneResurse(False) Then

            ' The timer must be started before the intermediate marks and stopped at the end; all
            ' of this runs only when FillTabeleColoaneResurse succeeds, otherwise _dtMaterial
            ' keeps its old rows.
            Call frmWinDocBase.frmCronometru_startCronometrare()
            Call frmWinDocBase.frmCronometru_timpIntermediar("obtin date necesare fill")
            Dim daMaterial As SqlDataAdapter
            ' Uses the estimate and settlement codes and the settlement type prepared by
            ' Set_TipDecont_CoduriCurente_Decont_Deviz.
            Dim sql$ = utilListePreturi_2012.getSQLFillMaterialeListaPreturi(_coduriDeviz, _coduriDecont, _tipLista, _tipActualizare)
            frmWinDocBase.frmCronometru_timpIntermediar("obtin string fill")

            daMaterial = New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
            ' Raises the query timeout to 120 seconds from the default 30.
            daMaterial.SelectCommand.CommandTimeout = 120

            ' Rows are removed so a repeated fill does not append to the previous result;
            ' expressions are reset before Fill and applied again by SetareExpresiiTabel once rows
            ' and columns exist.
            _dtMaterial.Clear()
            utilEdDev.resetExpressionsTabel(_dtMaterial)
            daMaterial.Fill(_dtMaterial)
            Call frmWinDocBase.frmCronometru_timpIntermediar("fill materiale")

            ' Binding comes before GenerareColoane so the columns are configured against the bound
            ' table.
            dgv_Material.DataSource = _dtMaterial
            utilListePreturi_2012.GenerareColoane(dgv_Material, utilListePreturi_2012.tipTabel.materiale, _tipLista, _tipActualizare)
            Call frmWinDocBase.frmCronometru_timpIntermediar("generare coloane grid materiale")

            ' setez culori
            For i As Integer = 0 To dgv_Material.RowCount - 1
                ' Colours rows one by one by index after binding, so the cost grows with the row
                ' count.
                deseneazaLinie(Me.dgv_Material, utilListePreturi_2012.tipTabel.materiale, i)
            Next
            Call frmWinDocBase.frmCronometru_timpIntermediar("desenare grid")

            stpNumarRes.Text = "Numar materiale : " & _dtMaterial.Rows.Count
            Call frmWinDocBase.frmCronometru_timpIntermediar("setare numar materiale")

            SetareExpresiiTabel(utilListePreturi_2012.tipTabel.materiale)
            Call frmWinDocBase.frmCronometru_timpIntermediar("setare expresii materiale")

            ' Menu Tags are rebuilt on every fill, discarding any parameters set since the
            ' previous fill.
            IncarcaSetariPretAutomatMaterial()
            Call frmWinDocBase.frmCronometru_timpIntermediar("Incarca Setari Pret Automat Material")

            Call frmWinDocBase.frmCronometru_stopCronometrare("fill grid " & stpNumarRes.Text)

        End If

    End Sub

#End Region

#Region "Setari pret automat material"

    ''' <summary>
    ''' Builds one parametriSetarePretAutomat for reference prices and one for favourite prices,
    ''' each stored in its menu item's Tag. The registry flags are tested in the order Maxim, Mediu,
    ''' Minim, and the first true one wins, so with both Maxim and Minim set the result is Maxim; if
    ''' none is set, the actual price is used. Items are only ever checked here, never unchecked.
    ''' </summary>
    Private Sub IncarcaSetariPretAutomatMaterial()
        tsmi_Material_Pret_Automat_Referinta.Tag = New utilListePreturi_2012.parametriSetarePretAutomat
        CType(tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setTipSetarePret(utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.materiale, _
                                                                                                                            utilListePreturi_2012.parametriSetarePretAutomat.tipPret.actual, _
                                                                                                                            utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.referinta)

        ' The registry value is converted to text before getBoolValue, whereas the "Limitare data"
        ' read below passes the raw value with False as the default.
        If getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Material", "Maxim").ToString) Then
            tsmi_Material_Pret_Automat_Referinta_Maxim.Checked = True
            CType(tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.maxim

        ElseIf getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Material", "Mediu").ToString) Then
            tsmi_Material_Pret_Automat_Referinta_Mediu.Checked = True
            CType(tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.mediu

        ElseIf getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Material", "Minim").ToString) Then
            tsmi_Material_Pret_Automat_Referinta_Minim.Checked = True
            CType(tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.minim

        Else
            tsmi_Material_Pret_Automat_Referinta_Actual.Checked = True
            CType(tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.actual

        End If

        ' When date limiting is on, the range comes from DataMin and DataMax; otherwise the limit
        ' is totala with the whole Date range from MinValue to MaxValue.
        If getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Material", "Limitare data"), False) Then
            tsmi_Material_Pret_Automat_Referinta_LimitareData.Checked = True
            Dim dataMin As Date = getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Material", "DataMin"))
            Dim dataMax As Date = getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Material", "DataMax"))
            CType(tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare(utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.selectata, dataMin, dataMax)

        Else
            CType(tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare(utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.totala, Date.MinValue, Date.MaxValue)

        End If


        ' favorit
        tsmi_Material_Pret_Automat_Favorit.Tag = New utilListePreturi_2012.parametriSetarePretAutomat
        ' Repeats the reference sequence with favorit as the price source, reading its flags and
        ' dates from the "Pret Favorit Automat Material" registry key.
        CType(tsmi_Material_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setTipSetarePret(utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.materiale, _
                                                                                                                           utilListePreturi_2012.parametriSetarePretAutomat.tipPret.actual, _
                                                                                                                           utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.favorit)

        If getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Material", "Maxim").ToString) Then
            tsmi_Material_Pret_Automat_Favorit_Maxim.Checked = True
            CType(tsmi_Material_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.maxim

        ElseIf getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Material", "Mediu").ToString) Then
            tsmi_Material_Pret_Automat_Favorit_Mediu.Checked = True
            CType(tsmi_Material_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.mediu

        ElseIf getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Material", "Minim").ToString) Then
            tsmi_Material_Pret_Automat_Favorit_Minim.Checked = True
            CType(tsmi_Material_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.minim

        Else
            tsmi_Material_Pret_Automat_Favorit_Actual.Checked = True
            CType(tsmi_Material_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.actual

        End If

        If getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Material", "Limitare data"), False) Then
            tsmi_Material_Pret_Automat_Favorit_LimitareData.Checked = True
            Dim dataMin As Date = getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Material", "DataMin"))
            Dim dataMax As Date = getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Material", "DataMax"))
            CType(tsmi_Material_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare(utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.selectata, dataMin, dataMax)

        Else
            CType(tsmi_Material_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare(utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.totala, Date.MinValue, Date.MaxValue)

        End If

    End Sub


#End Region

#Region "grid : Evenimente CellContentClick, ValoareEditataDeUtilizatorDinGrid - modificat"

    ''' <summary>
    ''' simuleaza la 1 click schimbare valoare celula ( daca checkbox) => 
    ''' ValoareEditataDeUtilizatorDinGrid se declanseaza odata ce se da click
    ''' pe celula, iar
    ''' EditingControlDataGridPreparing o data cu un click sau doua daca celula
    ''' nu era deja selectata
    ''' </summary>
    Private Sub dgv_Material_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Material.CellContentClick
        ' Header clicks arrive with index -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Exit Sub
        End If
        Dim cell As DataGridViewCell = CType(sender, GarneTo.Utilitare.DataGridViewExport).Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' Toggles a checkbox value on the first click instead of waiting for the edit to commit.
        If TypeOf cell Is DataGridViewCheckBoxCell Then
            cell.Value = Not getBoolValue(cell.Value)
        End If
    End Sub

    Private Sub dgv_Material_ValoareEditataDeUtilizatorDinGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Material.ValoareEditataDeUtilizatorDinGrid
        ' Casts the bound row to the typed MaterialRow; the row index is taken from the event
        ' without a range check.
        Dim linie As GarneTo.Utilitare.dsLista_2012.MaterialRow = CType(CType(dgv_Material.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsLista_2012.MaterialRow)
        Select Case dgv_Material.Columns(e.ColumnIndex).DataPropertyName
            ' Price or currency edits pass True so the price date may be updated; a direct date
            ' edit passes False so the user's date is not overwritten. The column names are
            ' compared case-insensitively because of Option Compare Text.
            Case _dtMaterial.PretColumn.ColumnName, _dtMaterial.MonedaColumn.ColumnName, _dtMaterial.Decontare_PretColumn.ColumnName, _dtMaterial.Decontare_MonedaColumn.ColumnName ' pret si moneda schimbate => schimbata si data pret
                set_Data_TipPret_PretManual_Material(linie, True)

            Case _dtMaterial.DataPretColumn.ColumnName, _dtMaterial.Decontare_DataPretColumn.ColumnName ' schimbata data pret manual  => schimbata si data pret
                set_Data_TipPret_PretManual_Material(linie, False)
        End Select
    End Sub

    ''' <summary>
    ''' Marks the row's price as manual, optionally replaces the supplier name and price date per
    ''' SetariFormatare, stamps today as the setting date and normalises the currency. SursaPret and
    ''' DenumirePartener are written without the prefix even in settlement mode.
    ''' </summary>
    Private Sub set_Data_TipPret_PretManual_Material(ByRef linie As GarneTo.Utilitare.dsLista_2012.MaterialRow, ByVal setareData As Boolean)
        linie.SursaPret = utilListePreturi_2012.SursaPret.manual.ToString

        If SetariFormatare.PretManual_ModificareFurnizor Then
            linie.DenumirePartener = SetariFormatare.PretManual_Furnizor
        End If

        ' The date changes only when the setting is enabled and the call came from a price or
        ' currency edit; And evaluates both operands, which is harmless with two Booleans.
        If SetariFormatare.PretManual_ModificareDataPret And setareData Then
            Select Case SetariFormatare.PretManual_tipSetDataPret
                Case SetariFormatare.TipSetarePret.dataCurenta
                    linie(getPrefixColoanaPret & "DataPret") = Date.Today
                Case SetariFormatare.TipSetarePret.dataPretManual ' data folosita la editarea manuala a pretului
                    ' DataPretManual is read without the prefix, so settlement rows also take the
                    ' unprefixed manual date.
                    linie(getPrefixColoanaPret & "DataPret") = linie.DataPretManual
                Case SetariFormatare.TipSetarePret.dataSpecificata
                    linie(getPrefixColoanaPret & "DataPret") = SetariFormatare.PretManual_DataPret
            End Select
        End If

        ' The setting date is stamped with today on every call, whatever the date options.
        linie(getPrefixColoanaPret & "DataSetarePret") = Date.Today

        Dim moneda$ = getStringValue(linie(getPrefixColoanaPret & "Moneda"))
        ' Any currency other than lei or euro, including an empty value, becomes "lei"; the
        ' comparison ignores case, so "EURO" is kept and "usd" becomes "lei".
        If moneda$ <> "lei" AndAlso moneda$ <> "euro" Then
            linie(getPrefixColoanaPret & "Moneda") = "lei"
        End If
    End Sub
#End Region

    ''' <summary>
    ''' All colouring logic lives in Handler_dgv_Material_CellPainting.
    ''' </summary>
    Private Sub dgv_Material_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgv_Material.CellPainting
        '   colorare celule
        Handler_dgv_Material_CellPainting(e)

    End Sub

#Region "Preluare furnizori"
    Private Sub tsmi_Material_PreluareFurnizori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Material_PreluareFurnizori.Click
        ' The constant 5 is passed to frmSelectConfigConsult, whose form is created and disposed
        ' here without being shown.
        Const tipComponentaAnexa As Short = 5
        Dim fConfigConsult As New frmSelectConfigConsult(tipComponentaAnexa)

        Dim frmCompAnexe As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        ' Only an OK result applies a partner; cancelling leaves the grid untouched.
        If frmCompAnexe.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim dvPartener As Object = Nothing
            dvPartener = frmCompAnexe.Partener

            Dim denumirePartener$ = ""
            Dim codPartener As Long = 0

            ' If the dialog returns no partner, nothing changes.
            If dvPartener IsNot Nothing Then
                denumirePartener = CType(dvPartener, DataRowView).Row("Denumire").ToString
                codPartener = CType(dvPartener, DataRowView).Row("codPartener")

                Dim drv As DataGridViewCell
                ' Writes the partner name into every selected, editable cell of either
                ' partner-name column; other selected cells are skipped.
                For Each drv In dgv_Material.SelectedCells
                    Select Case drv.OwningColumn.DataPropertyName
                        Case _dtMaterial.DenumirePartenerColumn.ColumnName
                            If Not drv.ReadOnly Then
                                drv.Value = denumirePartener
                            End If

                        Case _dtMaterial.Decontare_DenumirePartenerColumn.ColumnName ' nu se poate schimba codPartener Pret Decontat
                            If Not drv.ReadOnly Then
                                drv.Value = denumirePartener
                            End If

                    End Select
                Next

            End If

        End If

        ' Both forms are disposed after the dialog closes, whether it returned OK or not.
        frmCompAnexe.Dispose()
        fConfigConsult.Dispose()

    End Sub
#End Region

#End Region

End Class
