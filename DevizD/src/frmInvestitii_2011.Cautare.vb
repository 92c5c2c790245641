' Keeps the investment structure grid, tree and search panel of this form in step, and adds new
' structures. Moving rows takes a snapshot of the grid selection into _dtCeluleSelectate. It swaps
' Poz_ values between grid rows, copies them into _dtTree and writes them to the Structura table.
' It then selects the same records again by node code. Search keeps one clsCautare object that is
' built on first use. Its CautaTree event selects a tree node while _EnableSchimbaNod is cleared,
' so schimbaNod skips one refresh. Each Adaugare_ method picks a parent from the tree or from the
' grid's current row and passes it to AdaugareStructuraNouaDB.
Option Compare Text

Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports GarneTo.Utilitare
Imports Microsoft.Office.Core

Imports GarneTo.DataSourceComponents
Imports System.Data.SqlClient


Partial Public Class frmInvestitii_2011
    Inherits Form


#Region "functii grid"
    ''' <summary>
    ''' Moves the selected grid rows one place by swapping positions with an unselected neighbour.
    ''' Only rows at the lowest selected Level take part, and rows are visited by rowIndex,
    ''' ascending for Crestere and descending otherwise. Example, ascending: unselected row 2
    ''' (position p2) and selected rows 3 and 4 (p3, p4). Row 3 swaps with row 2, which gives 3=p2
    ''' and 2=p3. Row 4 then swaps with row 2 again, which gives 4=p3 and 2=p4. The whole selected
    ''' block takes the earlier positions.
    ''' </summary>
    Private Sub MutaSusJosGrid(ByVal tipIncrementare As GarneTo.Utilitare.enum_tipIncrenentare)
        Seteaza_dt_Dupa_CeluleSelectate()
        With _dtCeluleSelectate
            ' The filter on non-empty Coloana limits the minimum to rows that have at least one
            ' selected cell.
            Dim minLevel As Integer = Optim.getIntegerValue(.Compute("MIN(Level)", "Coloana<>''"))

            Dim OrderBy As String = "DESC"
            If tipIncrementare = enum_tipIncrenentare.Crestere Then
                OrderBy = "ASC"
            End If

            Dim nod_precedent As dsMeniuInvestitii.CeluleSelectateRow = Nothing

            Dim pozCurenta As Long
            Dim specialLevel As Boolean
            specialLevel = False
            ' Read from the node selected in the tree, not from the grid rows, so it applies to
            ' every swap in this call.
            If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < 100 Or trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1501 Then
                specialLevel = True
            End If

            Dim drSelectat As dsMeniuInvestitii.CeluleSelectateRow
            Dim rowCurent As DSDateGrid.TreeViewSourceRow
            Dim rowPrecedent As DSDateGrid.TreeViewSourceRow
            ' Unselected rows at this Level are visited too, because they are the only rows that
            ' can become nod_precedent.
            For Each drSelectat In _dtCeluleSelectate.Select("Level=" & minLevel, "rowIndex " & OrderBy)
                If drSelectat.Coloana.Trim().Length > 0 Then
                    ' A swap needs an earlier unselected row with the same Nivel and the same
                    ' minimum structure position as the selected row. Otherwise the row is left
                    ' where it is.
                    If Not nod_precedent Is Nothing AndAlso _
                        nod_precedent.Nivel = drSelectat.Nivel AndAlso _
                        UtilInv.GetPozitieMinimaStructura(nod_precedent.Nivel) = UtilInv.GetPozitieMinimaStructura(drSelectat.Nivel) Then

                        ' Both rows are looked up by code in the grid's source table, so the swap
                        ' edits the bound data and not the visible grid rows.
                        rowCurent = _dtGridStructura.FindBycodNod(drSelectat.codStructura)
                        rowPrecedent = _dtGridStructura.FindBycodNod(nod_precedent.codStructura)

                        'daca nivelul este sub 100 sau 1501 se ia in considerare toata structura, nu numai nodurile cu aceleasi strepte sup
                        If specialLevel OrElse rowPrecedent("CS_" & minLevel - 1).ToString = rowCurent("CS_" & minLevel - 1).ToString Then
                            ' Classic three-step swap through pozCurenta. The Poz_ column for the
                            ' current level is chosen by name from minLevel.
                            pozCurenta = Optim.getLongValue(rowCurent("Poz_" & minLevel))

                            rowCurent("Poz_" & minLevel) = rowPrecedent("Poz_" & minLevel)
                            rowPrecedent("Poz_" & minLevel) = pozCurenta

                            ' The new positions are copied into the tree's table so that the tree
                            ' order matches the grid.
                            _dtTree.FindBycodNod(drSelectat.codStructura).Pozitie = Optim.getLongValue(rowCurent("Poz_" & minLevel))
                            _dtTree.FindBycodNod(nod_precedent.codStructura).Pozitie = Optim.getLongValue(rowPrecedent("Poz_" & minLevel))

                            Dim sqlUpdate As String
                            'salvare modificare si update
                            sqlUpdate = "UPDATE Structura SET Pozitie=" & rowCurent("Poz_" & minLevel).ToString & " WHERE codStructura=" & rowCurent.codNod
                            ' Each row is saved with its own statement. The row code is the
                            ' codStructura key in the database.
                            utilDB.executeNonQuery(sqlUpdate)
                            sqlUpdate = "UPDATE Structura SET Pozitie=" & rowPrecedent("Poz_" & minLevel).ToString & " WHERE codStructura=" & rowPrecedent.codNod
                            utilDB.executeNonQuery(sqlUpdate)

                            ' At special levels the Pozitie column of the two rows themselves
                            ' takes the new value. Otherwise the value is spread to the rows
                            ' grouped under each moved node.
                            If specialLevel Then
                                rowCurent.Pozitie = Optim.getLongValue(rowCurent("Poz_" & minLevel))
                                rowPrecedent.Pozitie = Optim.getLongValue(rowPrecedent("Poz_" & minLevel))
                            Else
                                Dim drs As DSDateGrid.TreeViewSourceRow
                                ' Rows whose CS_ column for this level holds the moved node's code
                                ' belong under it. They take its new Poz_ value so they still sort
                                ' with their parent.
                                For Each drs In _dtGridStructura.Select("CS_" & minLevel & "=" & rowCurent.codNod)
                                    drs("Poz_" & minLevel) = rowCurent("Poz_" & minLevel)
                                Next

                                For Each drs In _dtGridStructura.Select("CS_" & minLevel & "=" & rowPrecedent.codNod)
                                    drs("Poz_" & minLevel) = rowPrecedent("Poz_" & minLevel)
                                Next
                            End If
                        End If
                    End If
                End If

                ' Selected rows never become nod_precedent. That is why several adjacent selected
                ' rows all swap with the same unselected row, as in the example above.
                If drSelectat.Coloana.Trim().Length = 0 Then
                    nod_precedent = drSelectat
                End If
            Next

            ' Selection is restored by node code, so it follows the moved records rather than
            ' staying on the old row indexes.
            Seteaza_CeluleSelectate_Dupa_dt()
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the snapshot with one row for every grid row, including rows with no selected
    ''' cells. Coloana holds the selected column indexes separated by spaces. For example, cells 1
    ''' and 3 selected give "1 3", and no selection gives "".
    ''' </summary>
    Private Sub Seteaza_dt_Dupa_CeluleSelectate()
        _dtCeluleSelectate.Clear()
        Dim coloane As String
        Dim dr As DSDateGrid.TreeViewSourceRow
        For Each row As DataGridViewRow In dgvInvestitiiStructura.Rows
            dr = CType(CType(row.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow)
            coloane = ""
            For Each column As DataGridViewCell In row.Cells
                If column.Selected Then
                    coloane &= column.ColumnIndex & " "
                End If
            Next
            ' Level is filled from the bound row's NodeLevel value, and it is the field
            ' MutaSusJosGrid filters on.
            _dtCeluleSelectate.AddCeluleSelectateRow(dr.codNod, row.Index, dr.Nivel, coloane.Trim(), Optim.getIntegerValue(dr("NodeLevel")))
        Next
    End Sub

    ''' <summary>
    ''' Clears the grid selection, then reselects cells from the snapshot. Every grid row's codNod
    ''' must be found in _dtCeluleSelectate, as Seteaza_dt_Dupa_CeluleSelectate guarantees when both
    ''' run over the same rows.
    ''' </summary>
    Private Sub Seteaza_CeluleSelectate_Dupa_dt()
        For Each cell As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
            cell.Selected = False
        Next

        Dim dr As DSDateGrid.TreeViewSourceRow
        For Each row As DataGridViewRow In dgvInvestitiiStructura.Rows
            dr = CType(CType(row.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow)
            If _dtCeluleSelectate.FindBycodStructura(dr.codNod).Coloana.Length > 0 Then
                ' Splitting on a single space reverses the format built in
                ' Seteaza_dt_Dupa_CeluleSelectate, so "1 3" selects cells 1 and 3 again.
                For Each index As String In _dtCeluleSelectate.FindBycodStructura(dr.codNod).Coloana.Split(" "c)
                    Dim i As Integer
                    i = CInt(index)
                    row.Cells(i).Selected = True
                Next
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Expands or collapses the node. When recurseSubNod is set it also applies the same state to
    ''' every descendant, depth first.
    ''' </summary>
    Public Sub ExpandeazaRestrangeNod(ByVal nod As DataSourceTreeNode, ByVal expandat As Boolean, ByVal recurseSubNod As Boolean)
        If expandat Then
            nod.Expand()
        Else
            nod.Collapse()
        End If

        If recurseSubNod Then
            For Each treeNode As DataSourceTreeNode In nod.Nodes
                ExpandeazaRestrangeNod(treeNode, expandat, recurseSubNod)
            Next
        End If
    End Sub

#Region "update meniu-toolbars"
    ''' <summary>
    ''' Each handler in this region copies a menu item's Enabled state to its matching toolbar
    ''' button, so both stay in step.
    ''' </summary>
    Private Sub Handler_tsmiBazaDePret_EnabledChanged()
        tsbtnListaResurse.Enabled = tsmiBazaDePret.Enabled
    End Sub

    Private Sub Handler_tsmiBazaDePretEchipamente_EnabledChanged()

    End Sub

    Private Sub Handler_tsmiCut_EnabledChanged()
        tsbCut.Enabled = tsmiCut.Enabled
    End Sub

    Private Sub Handler_tsmiCopy_EnabledChanged()
        tsbCopy.Enabled = tsmiCopy.Enabled
    End Sub

    Private Sub Handler_tsmiPaste_EnabledChanged()
        tsbPaste.Enabled = tsmiPaste.Enabled
    End Sub

    Private Sub Handler_tsmiGolireColectie_EnabledChanged()
        tsbGolireColectie.Enabled = tsmiGolireColectie.Enabled
    End Sub

    Private Sub Handler_tsmiStergere_EnabledChanged()
        tsbStergere.Enabled = tsmiStergere.Enabled
    End Sub

    Private Sub Handler_tsmiVerificareaIntegritatiiProiectului_EnabledChanged()
        tsbtnDiagnoza.Enabled = tsmiVerificareaIntegritatiiProiectului.Enabled
    End Sub

    Private Sub Handler_tsmiConfigurareRapoarte_EnabledChanged()
        tsbOptiuniRaportare.Enabled = tsmiConfigurareRapoarte.Enabled
    End Sub

    Private Sub Handler_tsmiRedenumire_EnabledChanged()
        tsbRedenumire.Enabled = tsmiRedenumire.Enabled
    End Sub

    Private Sub Handler_tsmiRecalculareValoareDevize_EnabledChanged()
        tsbRecalculare.Enabled = tsmiRecalculareValoareDevize.Enabled
        ' Spaces become line breaks, so the button caption shows one word per line.
        tsbRecalculare.Text = tsmiRecalculareValoareDevize.Text.Replace(" ", vbCrLf)
    End Sub

    Private Sub Handler_tsmiRecalculareSimbol_EnabledChanged()
        tsbRecalculareSimbol.Enabled = tsmiRecalculareSimbol.Enabled
        tsbRecalculareSimbol.Text = tsmiRecalculareSimbol.Text.Replace(" ", vbCrLf)
    End Sub
#End Region

#Region "incarcare parametrii cautare"
    ''' <summary>
    ''' Created on the first search and then reused. Later searches only change codNodStart.
    ''' </summary>
    Private WithEvents _obCautare As clsCautare

    ''' <summary>
    ''' Opens the annex form modally on its search-keys page. Using disposes it when the dialog
    ''' closes.
    ''' </summary>
    Private Sub Handler_clpcInvestitii_DeschidereCheiCautareSolicitat()
        Using fAnexe As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.CheiCautare, False)
            fAnexe.ShowDialog()
        End Using
    End Sub

    Private Sub Handler_clpcInvestitii_RezultatKey()
        cauta(trvInvestitii.GetCodNod)
    End Sub

    ''' <summary>
    ''' Repeats the search from the previous start node when one exists, and falls back to the
    ''' current tree node otherwise.
    ''' </summary>
    Private Sub Handler_clpcInvestitii_RezultatSys()
        If Not IsNothing(_obCautare) Then
            cauta(_obCautare.codNodStart)
        Else
            cauta(trvInvestitii.GetCodNod)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless the search toggle is checked and a name has been typed.
    ''' </summary>
    Private Sub cauta(ByVal codNod As Long)
        If tsbtnHideCautare.Checked AndAlso clpcInvestitii.Denumire.Length > 0 Then
            Me.Cursor = Cursors.WaitCursor
            ' Gives the tree table a non-empty name before it is handed to clsCautare.
            If _dtTree.TableName.Length = 0 Then
                _dtTree.TableName = "Default"
            End If

            ' The level comes from the node selected in the tree, not from codNod, so that node
            ' decides the mainCaut flag.
            Dim nivel As Long = trvInvestitii.SelectedDataSourceNode.DataSource.Nivel
            If IsNothing(_obCautare) Then
                _obCautare = New clsCautare(codNod, _dtTree, clpcInvestitii)
            Else
                _obCautare.codNodStart = codNod
            End If

            ' True is passed for levels below 99 and for Proiect, Obiect and Subobiect. All other
            ' levels pass False.
            If nivel < 99 OrElse _
                nivel = enum_NivelStructuri.Proiect OrElse _
                nivel = enum_NivelStructuri.Obiect OrElse _
                nivel = enum_NivelStructuri.Subobiect Then
                _obCautare.mainCaut(True)
            Else
                _obCautare.mainCaut(False)
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Builds the list of table kinds the search panel can search, based on the level of the
    ''' selected tree node.
    ''' </summary>
    Private Sub getTabele()
        Dim dtTabele As New GarneTo.Utilitare.dsCautare.TableInfoDataTable

        Dim nivel As enum_NivelStructuri = trvInvestitii.GetNivel

        'stabilire linie tabel paramtri cautare
        Dim codStructuri As String = String.Empty
        Dim codNod As Long = trvInvestitii.GetCodNod
        ' The selected node's code is followed directly by the codes of its substructures, forming
        ' the list for the IN filter.
        codStructuri = codNod & UtilInv.getCoduriSubStructuri(codNod.ToString(), True, False, "")

        Dim filtruStructuri As String = "codNod IN (" & codStructuri & ")"
        ' Replaces any earlier filter, so _dtTree only ever holds the filter for the latest
        ' selection.
        If _dtTree.ExtendedProperties.ContainsKey("Filtru") Then
            _dtTree.ExtendedProperties("Filtru") = filtruStructuri
        Else
            _dtTree.ExtendedProperties.Add("Filtru", filtruStructuri)
        End If

        ' Select Case True takes the first case whose condition is true. Each deeper level drops
        ' the kinds above it, and Decont is offered only in the Decont window. A level that
        ' matches no case leaves dtTabele empty.
        Select Case True

            Case nivel = enum_NivelStructuri.Radacina
                adaugareDrTab(dtTabele, "Colectii de investitii", codStructuri)
                adaugareDrTab(dtTabele, "Investitie", codStructuri)
                adaugareDrTab(dtTabele, "Obiect", codStructuri)
                adaugareDrTab(dtTabele, "Deviz general", codStructuri)
                adaugareDrTab(dtTabele, "Deviz", codStructuri)
                If TipFereastra = enum_TipFereastraInvestitii.Decont Then
                    adaugareDrTab(dtTabele, "Decont", codStructuri)
                End If
                adaugareDrTab(dtTabele, "Lista de echipamente", codStructuri)

            Case nivel > 0 And nivel < 100
                adaugareDrTab(dtTabele, "Investitie", codStructuri)
                adaugareDrTab(dtTabele, "Obiect", codStructuri)
                adaugareDrTab(dtTabele, "Deviz general", codStructuri)
                adaugareDrTab(dtTabele, "Deviz", codStructuri)
                If TipFereastra = enum_TipFereastraInvestitii.Decont Then
                    adaugareDrTab(dtTabele, "Decont", codStructuri)
                End If
                adaugareDrTab(dtTabele, "Lista de echipamente", codStructuri)

            Case nivel = enum_NivelStructuri.Proiect
                adaugareDrTab(dtTabele, "Obiect", codStructuri)
                adaugareDrTab(dtTabele, "Deviz general", codStructuri)
                adaugareDrTab(dtTabele, "Deviz", codStructuri)
                If TipFereastra = enum_TipFereastraInvestitii.Decont Then
                    adaugareDrTab(dtTabele, "Decont", codStructuri)
                End If
                adaugareDrTab(dtTabele, "Lista de echipamente", codStructuri)

            Case nivel >= 101 And nivel <= 1000
                adaugareDrTab(dtTabele, "Deviz", codStructuri)
                If TipFereastra = enum_TipFereastraInvestitii.Decont Then
                    adaugareDrTab(dtTabele, "Decont", codStructuri)
                End If
                adaugareDrTab(dtTabele, "Lista de echipamente", codStructuri)


        End Select

        clpcInvestitii.setTabele(dtTabele)
    End Sub

    ''' <summary>
    ''' Every listed kind gets the same column mapping: codNod key, codParinte parent, Simbol and
    ''' Denumire. A name not in the list adds no row.
    ''' </summary>
    Private Sub adaugareDrTab(ByRef dtTab As GarneTo.Utilitare.dsCautare.TableInfoDataTable, ByVal numeTabel As String, ByVal coduriStructuri As String)
        Select Case numeTabel

            Case "Colectii de investitii"
                dtTab.AddTableInfoRow(numeTabel, "codNod", "codParinte", "", "Simbol", "Denumire", "")
            Case "Investitie"
                dtTab.AddTableInfoRow(numeTabel, "codNod", "codParinte", "", "Simbol", "Denumire", "")
            Case "Obiect"
                dtTab.AddTableInfoRow(numeTabel, "codNod", "codParinte", "", "Simbol", "Denumire", "")
            Case "Deviz general"
                dtTab.AddTableInfoRow(numeTabel, "codNod", "codParinte", "", "Simbol", "Denumire", "")
            Case "Deviz"
                dtTab.AddTableInfoRow(numeTabel, "codNod", "codParinte", "", "Simbol", "Denumire", "")
            Case "Decont"
                dtTab.AddTableInfoRow(numeTabel, "codNod", "codParinte", "", "Simbol", "Denumire", "")
            Case "Lista de echipamente"
                dtTab.AddTableInfoRow(numeTabel, "codNod", "codParinte", "", "Simbol", "Denumire", "")
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes the search tables and, if search is active, searches again. When _EnableSchimbaNod
    ''' is False only this one call is skipped, because the flag is set back to True at the end.
    ''' </summary>
    Private Sub schimbaNod()
        If _EnableSchimbaNod Then
            getTabele()
            If tsbtnHideCautare.Checked AndAlso Not IsNothing(trvInvestitii.SelectedNode) Then
                cauta(trvInvestitii.GetCodNod)
            End If
        End If
        _EnableSchimbaNod = True
    End Sub

    ''' <summary>
    ''' The flag is cleared before the tree selection changes. If that change reaches schimbaNod,
    ''' the search is not run again from the node it just found.
    ''' </summary>
    Private Sub _obCautare_CautaTree(ByVal codNodTreeReal As Long, ByVal codNodParinteReal As Long) Handles _obCautare.CautaTree
        _EnableSchimbaNod = False
        trvInvestitii.selectNod(codNodTreeReal, False)
    End Sub
#End Region

#Region "manipulating icons"
    ''' <summary>
    ''' Finds the investment that contains the node. If there is one (code not 0), both of its image
    ''' indexes are reloaded from the value computed in Structura.
    ''' </summary>
    Private Sub SeteazaIconInvestitie(ByRef nod As DataSourceTreeNode)
        Dim codNodIn As Long = getCodInvestitie(nod.codNod)

        If codNodIn <> 0 Then
            Dim nodIn As DataSourceTreeNode = trvInvestitii.getNod(codNodIn)
            Dim idxImag As Long
            idxImag = Optim.getLongValue(utilDB.executeScalar("SELECT " & UtilInv.getSQLSImageIndex() & " FROM Structura WHERE codStructura=" & nodIn.codNod))
            nodIn.DataSource.ImageIndex = idxImag
            nodIn.DataSource.SelectedImageIndex = idxImag
        End If
    End Sub

    ''' <summary>
    ''' Same as SeteazaIconInvestitie, but for the node itself. A code of 0 leaves it unchanged.
    ''' </summary>
    Private Sub SeteazaIconSituatiePlata(ByRef nodSP As DataSourceTreeNode)
        Dim codNodSP As Long = nodSP.codNod
        If codNodSP <> 0 Then
            Dim idxImag As Long
            idxImag = Optim.getLongValue(utilDB.executeScalar("SELECT " & UtilInv.getSQLSImageIndex() & " FROM Structura WHERE codStructura=" & codNodSP))
            nodSP.DataSource.ImageIndex = idxImag
            nodSP.DataSource.SelectedImageIndex = idxImag
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Any window type not listed gives its own number, the collection kind its tree lists: Oferte,
    ''' Contracte, Antemasuratoare and DevizGeneral share theirs with the collection kinds.
    ''' </summary>
    Private Function getTipColectie() As enum_tipuriColectii
        Select Case _tipFereastra
            Case enum_TipFereastraInvestitii.Propuneri
                Return enum_tipuriColectii.Propuneri
            Case enum_TipFereastraInvestitii.Decont
                Return enum_tipuriColectii.Decont
            Case enum_TipFereastraInvestitii.PlanuriImplementare
                Return enum_tipuriColectii.Planuri_de_implementare
            Case Else
                Return CType(_tipFereastra, enum_tipuriColectii)
        End Select
    End Function

    ''' <summary>
    ''' The parent is the top tree parent by default. When the grid has focus, the grid's current
    ''' row becomes the parent instead. The collection kinds are added at the Colectii_de_obiecte
    ''' level.
    ''' </summary>
    Private Sub Adaugare_ColectieAntemasuratori(ByVal nr As Long)
        Dim codNodSel As Long = trvInvestitii.codParinteTop
        If _controlSelectat Is dgvInvestitiiStructura Then
            codNodSel = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
        End If
        AdaugareStructuraNouaDB("Antemasuratoare", _
                                "colectii", _
                                codNodSel, _
                                enum_NivelStructuri.Colectii_de_obiecte, _
                                getTipColectie(), _
                                nr, _
                                True, _
                                False, 0, True)

    End Sub

    ''' <summary>
    ''' Same parent choice and arguments as Adaugare_ColectieAntemasuratori. Only the structure name
    ''' and label differ.
    ''' </summary>
    Private Sub Adaugare_ColectieOferte(ByVal nr As Long)
        Dim codNodSel As Long = trvInvestitii.codParinteTop
        If _controlSelectat Is dgvInvestitiiStructura Then
            codNodSel = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
        End If
        AdaugareStructuraNouaDB("Oferte", _
                                "colectii", _
                                codNodSel, _
                                enum_NivelStructuri.Colectii_de_obiecte, _
                                getTipColectie(), _
                                nr, _
                                True, _
                                False, 0, True)

    End Sub

    ''' <summary>
    ''' Same pattern as the other collection adders, with the Contracte name.
    ''' </summary>
    Private Sub Adaugare_ColectieContracte(ByVal nr As Long)
        Dim codNodSel As Long = trvInvestitii.codParinteTop
        If _controlSelectat Is dgvInvestitiiStructura Then
            codNodSel = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
        End If
        AdaugareStructuraNouaDB("Contracte", _
                                "colectii", _
                                codNodSel, _
                                enum_NivelStructuri.Colectii_de_obiecte, _
                                getTipColectie(), _
                                nr, _
                                True, False, 0, True)

    End Sub

    ''' <summary>
    ''' Starts from the selected tree node instead of the top parent, and the grid's current row
    ''' replaces it when the grid has focus.
    ''' </summary>
    Private Sub Adaugare_Proiect(ByVal nr As Long)
        Dim codNodSel As Long = trvInvestitii.SelectedDataSourceNode.codNod
        If _controlSelectat Is dgvInvestitiiStructura Then
            codNodSel = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
        End If
        AdaugareStructuraNouaDB("Proiect", _
                                "proiecte", _
                                codNodSel, _
                                enum_NivelStructuri.Proiect, _
                                getTipColectie(), _
                                nr, _
                                True, _
                                True, 0, True)

        ' After the insert, editing starts on row 0's Denumire cell. It lands on the new project
        ' only if that row is listed first.
        dgvInvestitiiStructura.CurrentCell = dgvInvestitiiStructura.Rows(0).Cells(dgcolDenumire.Index)
        dgvInvestitiiStructura.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' Adds a payment situation at the DecontInvestitie level. Like Adaugare_Obiecte, it passes
    ''' False as the last argument, where the project and price-base adders pass True.
    ''' </summary>
    Private Sub Adaugare_DecontInvestitie(ByVal nr As Long)
        Dim codNodSel As Long = trvInvestitii.SelectedDataSourceNode.codNod
        If _controlSelectat Is dgvInvestitiiStructura Then
            codNodSel = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
        End If
        AdaugareStructuraNouaDB("Situatie de plata", _
                                "situatii de plata", _
                                codNodSel, _
                                enum_NivelStructuri.DecontInvestitie, _
                                getTipColectie(), _
                                nr, _
                                True, _
                                True, 0, False)
    End Sub

    ''' <summary>
    ''' Same parent choice as Adaugare_Proiect, at the BazaDePret level.
    ''' </summary>
    Private Sub Adaugare_BazaDePret(ByVal nr As Long)
        Dim codNodSel As Long = trvInvestitii.SelectedDataSourceNode.codNod
        If _controlSelectat Is dgvInvestitiiStructura Then
            codNodSel = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
        End If
        AdaugareStructuraNouaDB("Baza de pret", _
                                "baze de pret", _
                                codNodSel, _
                                enum_NivelStructuri.BazaDePret, _
                                getTipColectie(), _
                                nr, _
                                True, _
                                True, 0, True)
    End Sub

    ''' <summary>
    ''' Adds an object at the Obiect level under the selected tree node, or under the grid's current
    ''' row when the grid has focus.
    ''' </summary>
    Private Sub Adaugare_Obiecte(ByVal nr As Long)
        Dim codNodSel As Long = trvInvestitii.SelectedDataSourceNode.codNod
        If _controlSelectat Is dgvInvestitiiStructura Then
            codNodSel = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
        End If
        AdaugareStructuraNouaDB("Obiect", _
                                "obiecte", _
                                codNodSel, _
                                enum_NivelStructuri.Obiect, _
                                getTipColectie(), _
                                nr, _
                                True, _
                                True, 0, False)
    End Sub

End Class
