' Builds the investment structure tree and decides which entries of the shared context menu
' cmsInvestitii are visible and enabled. Init fills _dtTree from the database, binds it to
' trvInvestitii and records the recycle root's node code. IncarcaXMLMeniu loads
' MeniuInvestitii.xml into the level table and the per-window rule tables, so it must run before a
' menu is built. For the tree, setNivelCorectatTree first maps the selected node to a level code;
' the grid path uses the current row's level instead. SeteazaVizibilitateContextMeniu then applies
' that level's flags from the rule table for the current window type.
Option Compare Text

Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare
Imports System.Windows.Forms.TreeView
Imports GarneTo.FormatareControale
Imports GarneTo.FormatareControale.clsDrepturiAplicatie
Imports GarneTo.ErrorReporting
Imports System.Math
Imports GarneTo.Utilitare.DataGridViewExport
Imports GarneTo.DataSourceComponents.DSDateGrid

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form


#Region "Initiere functionare"
    ''' <summary>
    ''' Maximizes the form, reloads the tree's rows from the database, binds them and selects a
    ''' starting node; the frmCronometru calls only record timings between steps.
    ''' </summary>
    Public Sub Init()
        Me.WindowState = Windows.Forms.FormWindowState.Maximized

        frmWinDocBase.frmCronometru_startCronometrare()

        ' The tree is detached before _dtTree is cleared and refilled, so the rows change while no
        ' control is bound to them.
        trvInvestitii.DataSource = Nothing
        frmWinDocBase.frmCronometru_timpIntermediar("Tree: Eliminare datasource tree")

        Dim sqlFillTree_total As String = UtilInv_2011.getSQLSFillInvestitiiTree_2011(True, _tipFereastra, True, False, "", True, True, True, True)

        ' The shared query is wrapped as a derived table so rows of these two Nivel values are
        ' dropped without changing the query builder.
        sqlFillTree_total = "SELECT * FROM (" & sqlFillTree_total &
           ") AS X WHERE x.Nivel<>" & 1009L & " AND X.Nivel <> " & 1002L

        frmWinDocBase.frmCronometru_timpIntermediar("Tree: get SQLS Fill Investitii")

        Dim adp_Tree As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(sqlFillTree_total, dataBaseConnectionString)

        _dtTree.Clear()
        frmWinDocBase.frmCronometru_timpIntermediar("Tree: clear")

        adp_Tree.Fill(_dtTree)
        frmWinDocBase.frmCronometru_timpIntermediar("Tree: fill")
        ' The recycle bin is the root collection of its kind that the tree shows; deleted structures
        ' move under it.
        For Each rand As DataRow In _dtTree.Select("codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.recycle))
            ' If several rows match, the last one wins; if none match, codParinteRecycle keeps
            ' whatever value it had before.
            codParinteRecycle = CLng(rand("codNod"))
        Next

        trvInvestitii.DataSource = _dtTree
        frmWinDocBase.frmCronometru_stopCronometrare("Tree: set data source")

        ' A zero _codStructuraInitial means no structure was requested, so the first root node is
        ' selected; otherwise the node with that code is looked up.
        If _codStructuraInitial = 0 Then
            trvInvestitii.SelectedNode = trvInvestitii.Nodes(0)
        Else
            trvInvestitii.SelectedNode = trvInvestitii.getNod(_codStructuraInitial)
        End If
    End Sub

#End Region

#Region "Initializeaza meniul contextual"

    ''' <summary>
    ''' Returns False only when the XML version check fails; it returns True when the tables are
    ''' already loaded and no reload is forced.
    ''' </summary>
    Private Function IncarcaXMLMeniu(ByVal incarcareFortata As Boolean) As Boolean
        IncarcaXMLMeniu = True

        ' Or evaluates both sides, and the load is skipped whenever _dtNiveluri already holds rows
        ' and no reload is forced.
        If _dtNiveluri.Select.Length = 0 Or incarcareFortata = True Then
            Dim ds As DataSet = getDSfromExcel(Application.StartupPath & "\MeniuInvestitii.xml")

            _dtVersiuneXML = ds.Tables("Versiune")

            ' The first cell of the Versiune table must equal "1"; an empty table or any other
            ' value aborts before any shared table is cleared.
            If _dtVersiuneXML.Rows.Count = 0 OrElse _dtVersiuneXML.Rows(0).Item(0).ToString <> "1" Then
                MessageBox.Show("In directorul instalarii aplicatiei exista un fisier cu o versiune mai veche." & vbCrLf & _
                                  "Reinstalati aplicatia pentru a rezolva problema")
                Return False
            Else
                _dtNiveluri.Clear()
                ' Each table is cleared, then refilled from the XML, and AcceptChanges marks the
                ' copied rows as unchanged.
                CopyDataTableToAnother(CType(ds.Tables("Niveluri"), DataTable), CType(_dtNiveluri, DataTable))
                _dtNiveluri.AcceptChanges()

                _dtAntemasuratoare.Clear()
                CopyDataTableToAnother(CType(ds.Tables("Antemasuratoare"), DataTable), CType(_dtAntemasuratoare, DataTable))
                _dtAntemasuratoare.AcceptChanges()

                _dtOfertare.Clear()
                CopyDataTableToAnother(CType(ds.Tables("Ofertare"), DataTable), CType(_dtOfertare, DataTable))
                _dtOfertare.AcceptChanges()


                _dtDecontare.Clear()
                CopyDataTableToAnother(CType(ds.Tables("Decontare"), DataTable), CType(_dtDecontare, DataTable))
                _dtDecontare.AcceptChanges()

                _dtSabloaneDG.Clear()
                CopyDataTableToAnother(CType(ds.Tables("SabloaneDG"), DataTable), CType(_dtSabloaneDG, DataTable))
                _dtSabloaneDG.AcceptChanges()

                _dtGrupuriColoane.Clear()
                CopyDataTableToAnother(CType(ds.Tables("GrupuriColoane"), DataTable), CType(_dtGrupuriColoane, DataTable))

                ' Columns are added only when missing, because a forced reload keeps the columns
                ' of the earlier load and adding a duplicate name would throw.
                If _dtGrupuriColoane.Columns.Contains("PozitieConfigurareStandard") = False Then
                    _dtGrupuriColoane.Columns.Add("PozitieConfigurareStandard", GetType(Integer))
                End If
                If _dtGrupuriColoane.Columns.Contains("PozitieConfigurareUtilizator") = False Then
                    _dtGrupuriColoane.Columns.Add("PozitieConfigurareUtilizator", GetType(Integer))
                End If
                If _dtGrupuriColoane.Columns.Contains("VizibilConfigurareStandard") = False Then
                    _dtGrupuriColoane.Columns.Add("VizibilConfigurareStandard", GetType(Boolean))
                End If
                If _dtGrupuriColoane.Columns.Contains("VizibilConfigurareUtilizator") = False Then
                    _dtGrupuriColoane.Columns.Add("VizibilConfigurareUtilizator", GetType(Boolean))
                End If
                ' Both the standard and the user position start at the XML Pozitie; the standard
                ' view starts visible and the user view hidden.
                For Each row As DataRow In _dtGrupuriColoane.Rows
                    row("PozitieConfigurareStandard") = row("Pozitie")
                    row("PozitieConfigurareUtilizator") = row("Pozitie")

                    row("VizibilConfigurareStandard") = True
                    row("VizibilConfigurareUtilizator") = False
                Next

                _dtGrupuriColoane.AcceptChanges()

                ' Same treatment as GrupuriColoane, applied to the ConfigurareSP table.
                _dtGrupuriColoaneConfigurareSP.Clear()
                CopyDataTableToAnother(CType(ds.Tables("ConfigurareSP"), DataTable), CType(_dtGrupuriColoaneConfigurareSP, DataTable))

                If _dtGrupuriColoaneConfigurareSP.Columns.Contains("PozitieConfigurareStandard") = False Then
                    _dtGrupuriColoaneConfigurareSP.Columns.Add("PozitieConfigurareStandard", GetType(Integer))
                End If
                If _dtGrupuriColoaneConfigurareSP.Columns.Contains("PozitieConfigurareUtilizator") = False Then
                    _dtGrupuriColoaneConfigurareSP.Columns.Add("PozitieConfigurareUtilizator", GetType(Integer))
                End If
                If _dtGrupuriColoaneConfigurareSP.Columns.Contains("VizibilConfigurareStandard") = False Then
                    _dtGrupuriColoaneConfigurareSP.Columns.Add("VizibilConfigurareStandard", GetType(Boolean))
                End If
                If _dtGrupuriColoaneConfigurareSP.Columns.Contains("VizibilConfigurareUtilizator") = False Then
                    _dtGrupuriColoaneConfigurareSP.Columns.Add("VizibilConfigurareUtilizator", GetType(Boolean))
                End If
                For Each row As DataRow In _dtGrupuriColoaneConfigurareSP.Rows
                    row("PozitieConfigurareStandard") = row("Pozitie")
                    row("PozitieConfigurareUtilizator") = row("Pozitie")

                    row("VizibilConfigurareStandard") = True
                    row("VizibilConfigurareUtilizator") = False
                Next

                _dtGrupuriColoaneConfigurareSP.AcceptChanges()
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds the tree's context menu only when the user has the MeniuGridInvestitii right;
    ''' otherwise, or after any error, the tree gets no context menu.
    ''' </summary>
    Private Sub SeteazaMeniuContextTree()
        If clsDrepturiAplicatie.drepturiAplicatie.MeniuGridInvestitii Then
            Try

                Dim ColoaneEditabile As New List(Of Windows.Forms.DataGridViewColumn)
                Dim EditabilGrid As Boolean
                Dim nivelCorectat As Long

                ' Only the corrected level is used here; the editability flag and column list it
                ' also returns are discarded.
                setNivelCorectatTree(nivelCorectat, EditabilGrid, ColoaneEditabile)

                ' The corrected level selects the rule column, while the node's real Nivel and
                ' codNod go through for conditionally enabled items.
                SeteazaVizibilitateContextMeniu(cmsInvestitii.Items, nivelCorectat, trvInvestitii.SelectedDataSourceNode.DataSource.Nivel, trvInvestitii.SelectedDataSourceNode.DataSource.codNod)

                trvInvestitii.ContextMenuStrip = cmsInvestitii

            Catch ex As Exception
                MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare", _
                                                        "A intervenit o eroare in executia functiei va rugam contactati GarneTo pentru raportare.", ex)
                trvInvestitii.ContextMenuStrip = Nothing
            End Try
        Else
            trvInvestitii.ContextMenuStrip = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Maps the selected tree node to the level code used by the menu rules, and reports whether
    ''' the grid is editable and which columns stay editable.
    ''' </summary>
    Private Sub setNivelCorectatTree(ByRef nivel As Long, ByRef EditabilGrid As Boolean, ByRef ColoaneEditabile As List(Of Windows.Forms.DataGridViewColumn))

        EditabilGrid = True

        nivel = trvInvestitii.SelectedDataSourceNode.DataSource.Nivel

        ColoaneEditabile = New List(Of Windows.Forms.DataGridViewColumn)

        ' The rule depends on the collection type of the top structure that holds the selected
        ' node, not on the node itself.
        Dim tipColectie As enum_tipuriColectii = CType(trvInvestitii.getNod(getCodSturcturaTop(trvInvestitii.SelectedDataSourceNode.codNod)).DataSource.TipColectie, enum_tipuriColectii)

        Select Case tipColectie
            Case enum_tipuriColectii.axRamase
                ' Level 1501 keeps its value; every other level in this collection becomes 1012,
                ' and only name, date, euro rate and rate date columns stay editable.
                If nivel <> 1501 Then
                    nivel = 1012
                End If
                EditabilGrid = False
                ColoaneEditabile.Add(dgcolDenumire)
                ColoaneEditabile.Add(dgcolData)
                ColoaneEditabile.Add(dgcolCursEuro)
                ColoaneEditabile.Add(dgcolDataCurs)

            ' The archive and recycle collections use separate codes for their root (9004, 9003)
            ' and for anything under it (9002, 9001).
            Case enum_tipuriColectii.Arhiva
                'root arhiva
                If trvInvestitii.SelectedDataSourceNode.codNod = codParinteArhiva Then
                    nivel = 9004
                Else
                    'subcolectiile din arhiva
                    nivel = 9002
                End If
                EditabilGrid = False
            Case enum_tipuriColectii.Recycle
                If trvInvestitii.SelectedDataSourceNode.codNod = codParinteRecycle Then
                    nivel = 9003
                Else
                    nivel = 9001
                End If
                EditabilGrid = False

            Case enum_tipuriColectii.antemasuratori
                ' Only levels below 100 are remapped here; levels of 100 and above keep their own
                ' value.
                If nivel < 100 Then nivel = 9011

            Case enum_tipuriColectii.snapshot
                If nivel < 100 Then nivel = 9011

            Case Else
                Dim codInvestitie As Long = 0
                Dim codSBD As Long = trvInvestitii.SelectedDataSourceNode.codNod
                Dim blocareDeschidereStructura As Boolean = True

                Dim numeUtilizator As String = String.Empty
                ' A structure locked by another user or by the other blocking restriction gets its
                ' own code, with level 100 or below 100 split off.
                Dim restrictieBlocare As Utilizatori.enum_RestrictieStructura = Utilizatori.StructuraBlocata(codSBD, blocareDeschidereStructura, numeUtilizator)

                Select Case restrictieBlocare
                    Case Utilizatori.enum_RestrictieStructura.BlocatDeAltul
                        If nivel = 100 Then
                            nivel = 9007
                        Else
                            nivel = 9008
                        End If
                        EditabilGrid = False
                        ' Exiting here skips the finalized check below, so a lock code always
                        ' takes precedence over a finalized code.
                        Exit Sub

                    Case Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                        If nivel < 100 Then
                            nivel = 9009
                        Else
                            nivel = 9010
                        End If
                        EditabilGrid = False
                        Exit Sub
                End Select

                'setez codul investitiei pentru a verifica valoarea campului Finalizat
                If nivel >= 100 Then
                    ' Nodes at level 100 or deeper resolve their investment; shallower nodes keep
                    ' their level, make the grid read-only and leave only symbol and name
                    ' editable.
                    codInvestitie = getCodInvestitie(trvInvestitii.SelectedDataSourceNode.codNod)
                Else
                    EditabilGrid = False
                    ColoaneEditabile.Add(dgcolSimbol)
                    ColoaneEditabile.Add(dgcolDenumire)
                End If

                If codInvestitie <> 0 Then

                    ' Example: an unlocked node at level 150 whose investment is marked Finalizat
                    ' becomes 9006 and the grid read-only; at level 100 it would become 9005.
                    Dim finalizata As Boolean = _dtTree.FindBycodNod(codInvestitie).Finalizat

                    If nivel = 100 Then
                        If finalizata Then
                            nivel = 9005
                            EditabilGrid = False
                        End If
                    Else
                        If finalizata Then
                            nivel = 9006
                            EditabilGrid = False
                        End If
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Builds the grid's context menu from the current row, under the same right check and error
    ''' handling as the tree menu.
    ''' </summary>
    Private Sub SeteazaMeniuContextGrid()

        If clsDrepturiAplicatie.drepturiAplicatie.MeniuGridInvestitii Then
            Try

                Dim nivel, codNodCurent, nivelCurent As Long
                If dgvInvestitiiStructura.CurrentRow Is Nothing Then
                    ' With no current row, all three values get a sentinel, so the items are
                    ' resolved for a level no real row has.
                    nivel = -123456789
                    nivelCurent = nivel
                    codNodCurent = -123456789
                Else
                    nivel = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, DSDateGrid.TreeViewSourceRow).Nivel

                    ' The collection type comes from the tree's selected structure, because the
                    ' grid lists rows of that structure; archive and recycle override the row's
                    ' level.
                    Select Case CType(_dtTree.FindBycodNod(getCodSturcturaTop(trvInvestitii.SelectedDataSourceNode.codNod)).TipColectie, enum_tipuriColectii)
                        Case enum_tipuriColectii.Arhiva
                            nivel = 9002

                        Case enum_tipuriColectii.Recycle
                            nivel = 9001
                    End Select

                    nivelCurent = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, DSDateGrid.TreeViewSourceRow).Nivel
                    codNodCurent = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
                End If

                SeteazaVizibilitateContextMeniu(cmsInvestitii.Items, nivel, nivelCurent, codNodCurent)

                ' Runs after the visibility pass, so whatever SeteazaMeniuConsulta sets is not
                ' overwritten by the rule table.
                SeteazaMeniuConsulta()

                dgvInvestitiiStructura.ContextMenuStrip = cmsInvestitii

            Catch ex As Exception
                MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare", _
                                                        "A intervenit o eroare in executia functiei va rugam contactati GarneTo pentru raportare.", ex)
                dgvInvestitiiStructura.ContextMenuStrip = Nothing
            End Try
        Else
            dgvInvestitiiStructura.ContextMenuStrip = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Walks the menu items recursively and sets each one's Visible, Enabled and optionally Text
    ''' from the rule table row named after the item.
    ''' </summary>
    Private Sub SeteazaVizibilitateContextMeniu(ByRef subItems As Windows.Forms.ToolStripItemCollection, ByVal nivel As Long, ByVal nivelBazaDate As Long, ByVal codParinteFiltrare As Long)

        Dim denumireNivel As String = ""
        'identific denumire nivel pentru coloana din tabel
        Dim tabneConfigurareCurenta As dsMeniuInvestitii.TabelSetariDataTable

        ' Each Niveluri row covers NivelMinim to NivelMaxim inclusive; when ranges overlap, the
        ' last matching row decides the column name.
        For Each rowNivel As dsMeniuInvestitii.NiveluriRow In _dtNiveluri.Select()
            With rowNivel
                If nivel >= .NivelMinim AndAlso nivel <= .NivelMaxim Then
                    denumireNivel = .Denumire

                End If
            End With
        Next

        'identificam ce tabela vom verifica 
        tabneConfigurareCurenta = getTabelCurentConfigurareMeniu()

        For Each itemMeniu As ToolStripItem In subItems
            ' If there is no rule table for this window type, or it has no column for the level,
            ' every item at this depth is hidden and disabled.
            If tabneConfigurareCurenta IsNot Nothing AndAlso tabneConfigurareCurenta.Columns.Contains(denumireNivel) = True Then
                'Cautam un row care sa indice itemul curent 

                Dim rowCateg As dsMeniuInvestitii.TabelSetariRow = CType(tabneConfigurareCurenta.FindByDenumire(itemMeniu.Name), dsMeniuInvestitii.TabelSetariRow)

                If rowCateg IsNot Nothing Then

                    ' A non-empty Text in the rule row replaces the item's caption; a null or
                    ' empty Text leaves the caption unchanged.
                    If TypeOf itemMeniu Is ToolStripMenuItem AndAlso rowCateg.IsTextNull = False Then
                        If rowCateg.Text.Length > 0 Then
                            CType(itemMeniu, ToolStripMenuItem).Text = rowCateg.Text
                        End If
                    End If

                    ' The cell holds letter flags, checked in the order E, R, C, and each one
                    ' counts only if the cell also holds T for the tree or G for the grid.
                    ' Example: "RG" shows the item disabled in the grid, but hides it in the tree.
                    ' String.Contains is case-sensitive despite Option Compare Text.
                    If rowCateg.Item(denumireNivel).ToString.Contains("E") Then
                        If _controlSelectat Is trvInvestitii AndAlso rowCateg.Item(denumireNivel).ToString.Contains("T") Then
                            'Caz: Meniu tree si Button ENABLED
                        ElseIf _controlSelectat Is dgvInvestitiiStructura AndAlso rowCateg.Item(denumireNivel).ToString.Contains("G") Then
                            'Caz: Meniu grid si Button ENABLED
                        Else
                            GoTo Salt_0
                        End If
                        itemMeniu.Visible = True
                        itemMeniu.Enabled = True

                        GoTo Salt_3
                    End If

Salt_0:
                    ' R shows the item but keeps it disabled.
                    If rowCateg.Item(denumireNivel).ToString.Contains("R") Then
                        If _controlSelectat Is trvInvestitii AndAlso rowCateg.Item(denumireNivel).ToString.Contains("T") Then
                            'Caz: Meniu tree
                        ElseIf _controlSelectat Is dgvInvestitiiStructura AndAlso rowCateg.Item(denumireNivel).ToString.Contains("G") Then
                            'Caz: Meniu grid
                        Else
                            GoTo Salt_1
                        End If
                        itemMeniu.Visible = True
                        itemMeniu.Enabled = False

                        GoTo Salt_3
                    End If

Salt_1:

                    ' C shows the item and leaves Enabled to setActivMeniuConditionat, which
                    ' receives the level code, the real level and the node code.
                    If rowCateg.Item(denumireNivel).ToString.Contains("C") Then
                        If _controlSelectat Is trvInvestitii AndAlso rowCateg.Item(denumireNivel).ToString.Contains("T") Then
                            'Caz: Meniu tree
                        ElseIf _controlSelectat Is dgvInvestitiiStructura AndAlso rowCateg.Item(denumireNivel).ToString.Contains("G") Then
                            'Caz: Meniu grid
                        Else
                            GoTo Salt_2
                        End If
                        itemMeniu.Visible = True

                        setActivMeniuConditionat(itemMeniu, nivel, nivelBazaDate, codParinteFiltrare)

                        GoTo Salt_3
                    End If

Salt_2:
                    ' No flag applies to the current control, so the item is hidden.
                    itemMeniu.Visible = False
                    itemMeniu.Enabled = False

                Else
                    'In cazul in care nu gasim categoria in lista, implicit nu avem drepturi pentru ea 
                    itemMeniu.Visible = False
                    itemMeniu.Enabled = False
                End If
            Else
                itemMeniu.Visible = False
                itemMeniu.Enabled = False
            End If

Salt_3:
            ' Submenus are processed with the same arguments even when the parent item was hidden.
            If TypeOf itemMeniu Is ToolStripMenuItem Then
                SeteazaVizibilitateContextMeniu(CType(itemMeniu, ToolStripMenuItem).DropDownItems, nivel, nivelBazaDate, codParinteFiltrare)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Picks the rule table loaded by IncarcaXMLMeniu for the window type, so each window type can
    ''' expose a different set of menu items.
    ''' </summary>
    Private Function getTabelCurentConfigurareMeniu() As dsMeniuInvestitii.TabelSetariDataTable
        Select Case _tipFereastra
            Case enum_TipFereastraInvestitii.AntemasuratoriMemorii
                Return _dtAntemasuratoare
            Case enum_TipFereastraInvestitii.Ofertare
                Return _dtOfertare
            Case enum_TipFereastraInvestitii.Decontare
                Return _dtDecontare
            Case enum_TipFereastraInvestitii.SubcapitoleSabloane_DG
                Return _dtSabloaneDG

            ' Other window types have no rule table, so SeteazaVizibilitateContextMeniu hides
            ' every menu item for them.
            Case Else
                Return Nothing
        End Select
    End Function

#End Region

End Class
