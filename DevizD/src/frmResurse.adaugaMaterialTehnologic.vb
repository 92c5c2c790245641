' Handles the resource tree and the lists of frmResurse: it re-selects a node after a search,
' creates and renames annex lists, and adds materials or equipment through dialogs. Tree work
' follows one pattern: fill a level's child nodes (addTreeCopii...), then select a node of that
' level by its tree code (cod...InTree / cod...Tree) built from real database codes. The add
' methods take the list code from the currently selected tree node, change ListaResurse and
' Link_ListaResurse_Material through utilDB, then refresh dgvResurse, falling back to fillGrid
' when the grid has no rows. Slow steps are timed by frmCronometru_startCronometrare and
' frmCronometru_stopCronometrare calls. Option Compare Text makes string comparisons in the file
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient

Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilControale
Imports GarneTo.Utilitare.frmWinDocBase

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "Proprietati formular"

#End Region

#Region "Comenzi"
    ''' <summary>
    ''' Rebuilds the path down to a target found by a search: each level's children are added before
    ''' selectNod is asked for a node inside that level, because a node that is not yet in the tree
    ''' cannot be selected. codNodFiuReal and codNodParinteReal are database codes, turned into tree
    ''' codes by the cod...Tree helpers. In the Materiale and Manopera branches, a parent of -1
    ''' means the target is on the first level below the root.
    ''' </summary>
    Private Sub selectNodInTree(ByVal codNodFiuReal As Long, ByVal codNodParinteReal As Long)
        ' The branch is chosen from the kind of _obCautare.codNodStart, not from the two codes
        ' passed in, so _obCautare must be set before the call.
        Dim TipNodTreeFiu As frmResurse.TipNodTree = treeResurse.GetTipNod(_obCautare.codNodStart)
        Dim codNodFiu As Long

        Select Case TipNodTreeFiu
            Case TipNodTree.Echipamente
                ' Starting from the Echipamente root, the judet level is loaded and selected
                ' first, then the partner level under that judet is loaded, and only then the
                ' partner node is selected.
                addTreeCopiiEchipamente()
                treeResurse.selectNod(codJudetEchipamentTree(codNodParinteReal), False)

                codNodFiu = codEchipamentePartenerTree(codNodFiuReal, codNodParinteReal)

                addTreeCopiiEchipamenteParteneri(codJudetEchipamentTree(codNodParinteReal))
                treeResurse.selectNod(codNodFiu, False)

            Case TipNodTree.EchipamenteJudet
                ' Starting at judet level, the judet nodes are taken as already present, so only
                ' the partner level is filled.
                treeResurse.selectNod(codJudetEchipamentTree(codNodParinteReal), False)

                addTreeCopiiEchipamenteParteneri(codJudetEchipamentTree(codNodParinteReal))
                treeResurse.selectNod(codEchipamentePartenerTree(codNodFiuReal, codNodParinteReal), False)

            Case TipNodTree.EchipamenteParteneri
                ' Starting at partner level, both levels are taken as already present, so the path
                ' is only selected.
                treeResurse.selectNod(codJudetEchipamentTree(codNodParinteReal), False)
                treeResurse.selectNod(codEchipamentePartenerTree(codNodFiuReal, codNodParinteReal), False)

            Case TipNodTree.Transport
                ' The parent code is not used for Transport; the group node comes from
                ' codNodFiuReal alone.
                addTreeCopiiTransport()
                treeResurse.selectNod(codTransportGrupaTree(codNodFiuReal), False)

            Case TipNodTree.Utilaje
                addTreeCopiiUtilaje(tipSortareUtilaj)
                treeResurse.selectNod(codUtilajGrupaTree(codNodFiuReal), False)

            Case TipNodTree.UtilajeGrupa
                ' Starting at group level, no children are added before selecting.
                treeResurse.selectNod(codUtilajGrupaTree(codNodFiuReal), False)

            Case TipNodTree.ListaMateriale, TipNodTree.ListeAnexeMateriale
                Dim cntNoduri As Integer
                ' A child count of one or less is treated as "children not loaded yet". For
                ' example, a node at 300000000 with a single child triggers
                ' addTreeCopiiListeAnexeMateriale, while one with six children is left untouched,
                ' so existing lists are not added twice.
                If TipNodTreeFiu = TipNodTree.ListeAnexeMateriale Then
                    cntNoduri = CType(treeResurse.getNod(300000000), TreeNode).Nodes.Count
                    If cntNoduri <= 1 Then
                        addTreeCopiiListeAnexeMateriale(tipSortareListeMat)
                    End If
                End If
                treeResurse.selectNod(codListaResurseMaterialeInTree(codNodFiuReal), False)

            Case TipNodTree.ListaUtilaje, TipNodTree.ListeAnexeUtilaje
                Dim cntNoduri As Integer
                If TipNodTreeFiu = TipNodTree.ListeAnexeUtilaje Then
                    cntNoduri = CType(treeResurse.getNod(900000000), TreeNode).Nodes.Count
                    If cntNoduri <= 1 Then
                        addTreeCopiiListeAnexeUtilaje(tipSortareListeMat)
                    End If
                End If
                treeResurse.selectNod(codListaResurseUtilajeInTree(codNodFiuReal), False)

            Case TipNodTree.ListaArticole, TipNodTree.ListeAnexeArticole
                Dim cntNoduri As Integer
                If TipNodTreeFiu = TipNodTree.ListeAnexeArticole Then
                    ' The literal 3000000000 is beyond the Int32 range, so Visual Basic types it
                    ' as Long, which matches the Long node codes.
                    cntNoduri = CType(treeResurse.getNod(3000000000), TreeNode).Nodes.Count
                    If cntNoduri <= 1 Then
                        addTreeCopiiListeAnexeArticole(tipSortareListeArt)
                    End If
                End If
                treeResurse.selectNod(codListaResurseArticoleInTree(codNodFiuReal), False)

            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                Dim cntNoduri As Integer
                Select Case TipNodTreeFiu
                    Case TipNodTree.Materiale
                        ' Three levels are handled: the root is filled if needed, then either the
                        ' CAEN node is selected (parent -1) or the CAEN level under the parent is
                        ' filled and the CPSA node, keyed by both codes, is selected.
                        cntNoduri = CType(treeResurse.getNod(400000000), TreeNode).Nodes.Count
                        If cntNoduri <= 1 Then
                            addTreeCopiiMateriale(tipSortareMateriale)
                        End If
                        If codNodParinteReal = -1 Then
                            treeResurse.selectNod(codCAENInTree(codNodFiuReal), False)
                        Else
                            cntNoduri = CType(treeResurse.getNod(codCAENInTree(codNodParinteReal)), TreeNode).Nodes.Count
                            If cntNoduri <= 1 Then
                                addTreeCopiiMaterialeCAEN(codCAENInTree(codNodParinteReal))
                            End If
                            treeResurse.selectNod(codCPSAInTree(codNodFiuReal, codNodParinteReal), False)
                        End If

                    Case TipNodTree.MaterialeCAEN
                        ' Starting at a CAEN node, only that node's own children are checked and
                        ' filled before it is reselected.
                        cntNoduri = CType(treeResurse.getNod(codCAENInTree(codNodFiuReal)), TreeNode).Nodes.Count
                        If cntNoduri <= 1 Then
                            addTreeCopiiMaterialeCAEN(codCAENInTree(codNodFiuReal))
                        End If

                        treeResurse.selectNod(codCAENInTree(codNodFiuReal), False)

                End Select

            Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaParteneri

                Select Case TipNodTreeFiu
                    Case TipNodTree.MatOferta
                        ' Oferta materials are reached through judet then furnizor: the judet node
                        ' comes from the parent code, and the furnizor node comes from the child
                        ' code alone through codPartenerOfertaTreeNou.
                        addTreeCopiiMatOfertaJudet(tipSortareMatOferta)
                        treeResurse.selectNod(codJudetOfertaTree(codNodParinteReal), False) 'selectare Judet
                        addTreeCopiiMatOfertaFurnizor(codJudetOfertaTree(codNodParinteReal))
                        treeResurse.selectNod(codPartenerOfertaTreeNou(codNodFiuReal), False)    'selectare Furnizor

                    Case TipNodTree.MatOfertaJudet
                        addTreeCopiiMatOfertaFurnizor(codJudetOfertaTree(codNodParinteReal))
                        treeResurse.selectNod(codPartenerOfertaTreeNou(codNodFiuReal), False)    'selectare Furnizor

                End Select


            Case TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri

                Select Case TipNodTreeFiu
                    Case TipNodTree.UtOferta
                        ' Same judet-then-partner order as the materials offer branch, using the
                        ' utilaje offer helpers.
                        addTreeCopiiUtOferta(tipSortareUtOferta)
                        treeResurse.selectNod(codJudetUtOfertaTree(codNodParinteReal), False) 'selectare Judet
                        addTreeCopiiUtOfertaParteneri(codJudetUtOfertaTree(codNodParinteReal))
                        treeResurse.selectNod(codPartenerUtOfertaTree(codNodFiuReal), False)    'selectare Furnizor

                    Case TipNodTree.UtOfertaJudet
                        addTreeCopiiUtOfertaParteneri(codJudetUtOfertaTree(codNodParinteReal))
                        treeResurse.selectNod(codPartenerUtOfertaTree(codNodFiuReal), False)    'selectare Furnizor

                End Select

            Case TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                Select Case TipNodTreeFiu
                    ' Same two-level pattern as Materiale: the COR level replaces CAEN and COR2
                    ' replaces CPSA, with COR2 keyed by both codes.
                    Case TipNodTree.Manopera
                        If CType(treeResurse.getNod(500000000), TreeNode).Nodes.Count <= 1 Then
                            addTreeCopiiManopera(tipSortareManopera)
                        End If
                        If codNodParinteReal = -1 Then
                            treeResurse.selectNod(codCORInTree(codNodFiuReal), False)
                        Else
                            If CType(treeResurse.getNod(codCORInTree(codNodParinteReal)), TreeNode).Nodes.Count <= 1 Then
                                addTreeCopiiManoperaCOR(codCORInTree(codNodParinteReal))
                            End If
                            treeResurse.selectNod(codCOR2InTree(codNodFiuReal, codNodParinteReal), False)
                        End If

                    Case TipNodTree.ManoperaCOR
                        If CType(treeResurse.getNod(codCORInTree(codNodFiuReal)), TreeNode).Nodes.Count <= 1 Then
                            addTreeCopiiManoperaCOR(codCORInTree(codNodFiuReal))
                        End If
                        treeResurse.selectNod(codCORInTree(codNodFiuReal), False)

                    Case TipNodTree.ManoperaCOR2
                        treeResurse.selectNod(codCOR2InTree(codNodFiuReal, codNodParinteReal), False)
                End Select

            Case TipNodTree.Fraht, TipNodTree.FrahtGrupa
                Select Case TipNodTreeFiu
                    Case TipNodTree.Fraht
                        ' The transport means group is loaded under fixed node 800000000 only when
                        ' it has one child or none, then the group is selected from the child
                        ' code.
                        If CType(treeResurse.getNod(800000000), TreeNode).Nodes.Count <= 1 Then
                            addTreeCopiiMijlocTransport()
                        End If
                        treeResurse.selectNod(codMijlocTransportGrupaInTree(codNodFiuReal), False)
                End Select


        End Select
    End Sub

    ''' <summary>
    ''' Opens WizAdaugModifResurse in mode 0. After OK, the whole tree is rebuilt with fillTree, so
    ''' the equipment children must be added again before codNodSelectat can be reselected; the grid
    ''' is then refilled with equipment.
    ''' </summary>
    Private Sub adaugaEchipament()
        Dim obWizAdaugaResursa As New WizAdaugModifResurse(0, Me)

        If obWizAdaugaResursa.ShowDialog() = DialogResult.OK Then
            fillTree()
            'do an add for tree
            addTreeCopiiEchipamente()
            treeResurse.selectNod(codNodSelectat, True)

            fillEchipamente()
            ' If the equipment fill leaves the grid without rows, fillGrid is used so the grid
            ' does not stay empty.
            If dgvResurse.Rows.Count = 0 Then
                fillGrid()
            End If
        End If

    End Sub

#Region "Liste anexe"
    ''' <summary>
    ''' Creates a new annex list of type tipLista and shows it in the tree. It works only while the
    ''' selected node is a list or a lists container; otherwise nothing happens apart from the final
    ''' timer stop.
    ''' </summary>
    Private Sub adaugaListaAnexe(ByVal tipLista As enum_TipLista)

        ' Only the two list types pass this guard; any other value shows an error and leaves
        ' before any dialog or database work.
        Select Case tipLista
            Case enum_TipLista.ListaMateriale, enum_TipLista.ListaUtilaje

            Case Else
                MessageBox.Show("TipLista poate fi doar " & enum_TipLista.ListaMateriale & " sau " & enum_TipLista.ListaUtilaje & ", dar a primit valoarea " & tipLista.ToString(), "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
        End Select

        Dim tipNod As TipNodTree = treeResurse.GetTipNod
        Dim codLista As Long

        Select Case tipNod
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                ' -1 is passed to frmAddDenLista when creating a list, while modificaListaAnexa
                ' passes the existing list code.
                Dim frm As New frmAddDenLista(-1)

                If frm.ShowDialog() = DialogResult.OK Then
                    Dim cmd As SqlCommand = utilDB.createSProcCommand("addListaResurse")

                    Dim obGetCodListaResurse As New clsGetCod("ListaResurse", "codListaResurse")
                    ' The new list code is taken from clsGetCod before the stored procedure runs,
                    ' and clsGetCod.SalvareCod is called after the connection is opened.
                    cmd.Parameters.Add("@codListaResurse", SqlDbType.BigInt).Value = obGetCodListaResurse.getCod()
                    cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = frm.DenumireLista
                    ' A new list starts with UM "xx". When a material is later added through the
                    ' search dialog, its UM is compared with this value, so unless the material's
                    ' UM is also xx (in any case), the unit ratio dialog is shown.
                    cmd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = "xx"
                    cmd.Parameters.Add("@CodEx", SqlDbType.VarChar, 255).Value = frm.CodExLista
                    cmd.Parameters.Add("@Tip", SqlDbType.TinyInt, 255).Value = tipLista

                    frmCronometru_startCronometrare()
                    Try
                        cmd.Connection.Open()
                        clsGetCod.SalvareCod()
                        ' The procedure's scalar result is taken as the list code. If the
                        ' conversion or any later step throws, the Catch shows the message, and
                        ' the Finally closes the connection in either case.
                        codLista = CType(cmd.ExecuteScalar(), Long)

                        Dim expr As String = String.Empty
                        Select Case tipLista
                            Case enum_TipLista.ListaMateriale
                                ' The list level is reloaded first, so the new list may already be
                                ' present as a node; the filter expression for that node's code is
                                ' built at the same time.
                                addTreeCopiiListeAnexeMateriale(tipSortareListeMat)
                                expr = "codNod=" & codListaResurseMaterialeInTree(codLista)

                            Case enum_TipLista.ListaUtilaje
                                ' Utilaje lists are reloaded with the fixed sort
                                ' SortareTree.codListaUti instead of tipSortareListeMat.
                                addTreeCopiiListeAnexeUtilaje(frmResurse.SortareTree.codListaUti)
                                expr = "codNod=" & codListaResurseUtilajeInTree(codLista)

                        End Select


                        ' Select returns an empty array when no row matches, so its upper bound is
                        ' -1. The row is added by hand only in that case, which keeps the reload
                        ' and this step from producing two nodes for one list.
                        If _tblTreeResurse.Select(expr).GetUpperBound(0) = -1 Then
                            Dim rd As DataRow = _tblTreeResurse.NewRow
                            rd("Pozitie") = 1

                            Select Case tipLista
                                Case enum_TipLista.ListaMateriale
                                    rd("codNod") = codListaResurseMaterialeInTree(codLista)
                                    rd("codParinte") = indexResurse.ListeAnexeMateriale
                                    rd("TipNod") = TipNodTree.ListaMateriale

                                Case enum_TipLista.ListaUtilaje
                                    rd("codNod") = codListaResurseUtilajeInTree(codLista)
                                    rd("codParinte") = indexResurse.ListeAnexeUtilaje
                                    rd("TipNod") = TipNodTree.ListaUtilaje

                            End Select

                            ' Node text is code, dash, name; for example, list 57 named "Beton"
                            ' shows as "57 - Beton".
                            rd("Denumire") = codLista & " - " & frm.DenumireLista
                            rd("ToolTip") = codLista & " - " & frm.DenumireLista
                            rd("Expanded") = 0
                            rd("IsFolder") = -1
                            rd("ImageIndex") = -1
                            rd("SelectedImageIndex") = -1
                            rd("CuloareFont") = "Black"
                            rd("SimbolAlfa") = " "
                            rd("Simbol") = 0
                            _tblTreeResurse.Rows.Add(rd)
                        End If

                        Dim CodNod As Long

                        Select Case tipLista
                            Case enum_TipLista.ListaMateriale
                                CodNod = codListaResurseMaterialeInTree(codLista)

                            Case enum_TipLista.ListaUtilaje
                                CodNod = codListaResurseUtilajeInTree(codLista)

                        End Select
                        ' Selection uses the same tree code that was used to look up or add the
                        ' row.
                        treeResurse.selectNod(CodNod, False)

                    Catch ex As Exception
                        MsgBox(ex.Message)
                    Finally
                        cmd.Connection.Close()
                    End Try
                End If
        End Select

        frmCronometru_stopCronometrare("Adauga Lista Anexe")
    End Sub

    ''' <summary>
    ''' Renames an existing annex list. The list code comes from the real code of the selected list
    ''' kind that matches tipLista; the dialog receives that code and the type.
    ''' </summary>
    Private Sub modificaListaAnexa(ByVal tipLista As Long)
        Select Case tipLista
            Case enum_TipLista.ListaMateriale, enum_TipLista.ListaUtilaje

            Case Else
                MessageBox.Show("TipLista poate fi doar 1 sau 3. Acum a primit valoarea " & tipLista.ToString())
                Exit Sub
        End Select

        Dim tipNod As frmResurse.TipNodTree = treeResurse.GetTipNod

        Select Case tipNod
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                Dim codLista As Long
                Select Case tipLista
                    Case enum_TipLista.ListaMateriale
                        codLista = codListaResurseMaterialReal

                    Case enum_TipLista.ListaUtilaje
                        codLista = codListaResurseUtilajReal

                End Select
                Dim obAddDenLista As New frmAddDenLista(codLista)
                obAddDenLista.TipLista = tipLista

                Dim expr As String

                If obAddDenLista.ShowDialog() = DialogResult.OK Then
                    ' The stored name is prefixed with "Lista: " (7 characters).
                    ' adaugaMaterialTehnologicLista reads the name back with
                    ' SUBSTRING(Denumire,8,...), which drops exactly this prefix: "Lista: Beton"
                    ' gives "Beton".
                    expr = "UPDATE ListaResurse SET Denumire = '" & _
                    "Lista: " & OptimizareStrForSql(obAddDenLista.DenumireLista, True) & "', codEx = '" & OptimizareStrForSql(obAddDenLista.CodExLista, True) & _
                    "' WHERE codListaResurse = " & codLista
                    executeNonQuery(expr)
                End If

        End Select

    End Sub
#End Region

    ''' <summary>
    ''' Adds material cod to the selected list without any dialog. It returns False only when the
    ''' material is already linked to the list. It returns True both after an insert and when the
    ''' selected node is not a list, in which case nothing is changed.
    ''' </summary>
    Private Function adaugaMaterialTehnologicLista(ByVal cod As Long) As Boolean
        If treeResurse.GetTipNod = TipNodTree.ListaMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then
            Dim codLista As Long
            Select Case treeResurse.GetTipNod
                Case TipNodTree.ListaMateriale
                    codLista = codListaResurseMaterialReal

                Case TipNodTree.ListaUtilaje
                    codLista = codListaResurseUtilajReal
            End Select

            Dim expr As String = "SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codLista
            Dim tip As Long
            ' Tip is read before the insert so the list can be marked after its first material; 0D
            ' is passed to getDecimalValue as the fallback value.
            tip = Convert.ToInt64(Optim.getDecimalValue(utilDB.executeScalar(expr), 0D))

            'verificare daca materialul exista deja in lista
            expr = "SELECT COUNT(*) FROM Link_ListaResurse_Material " & _
                   "WHERE codListaResurse=" & codLista & " AND codMaterial=" & cod

            ' The duplicate check counts links for this list and material pair; any count above
            ' zero stops the add.
            If CType(utilDB.executeScalar(expr), Int32) > 0 Then
                MessageBox.Show("Materialul este deja in lista!" & vbNewLine & _
                "Nu puteti adauga acelasi material de doua ori!")
                Return False
            End If

            frmCronometru_startCronometrare()
            ' The position is the current link count plus one; for example, with 3 materials
            ' already linked, the new one gets Pozitie 4.
            Dim Pozitie As Int64 = CType(utilDB.executeScalar( _
            "SELECT COUNT(*) FROM Link_ListaResurse_Material " & _
            "WHERE codListaResurse=" & codLista), Integer)
            Pozitie += 1

            expr = "INSERT INTO Link_ListaResurse_Material( codListaResurse, codMaterial, Pozitie, Raport) " & vbNewLine & _
                   " VALUES ( " & codLista & ", " & cod & ", " & Pozitie & ", " & 1D & ")"
            utilDB.executeNonQuery(expr)

            ' A list whose Tip is 0 is set to Tip 1 once it has received a material.
            If tip = 0 Then
                expr = "UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = " & codLista
                utilDB.executeNonQuery(expr)
            End If

            frmCronometru_stopCronometrare("Adauga Material la Lista Anexa")
        End If

        Return True
    End Function

    ''' <summary>
    ''' Interactive add. The search dialog reopens after each batch until the user cancels it, and
    ''' each chosen material is linked with a unit ratio and the next position. The method returns
    ''' False when the list type is wrong or a ratio dialog is cancelled.
    ''' </summary>
    Private Function adaugaMaterialTehnologicLista() As Boolean
        If treeResurse.GetTipNod = TipNodTree.ListaMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then
            Dim codLista As Long
            Select Case treeResurse.GetTipNod
                Case TipNodTree.ListaMateriale
                    codLista = codListaResurseMaterialReal

                Case TipNodTree.ListaUtilaje
                    codLista = codListaResurseUtilajReal
            End Select


            Dim expr As String = "SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codLista
            Dim tip As Long
            tip = Convert.ToInt32(Optim.getDecimalValue(utilDB.executeScalar(expr), 0D))

            ' Lists whose Tip is neither ListaMateriale nor Nedefinit are refused before the
            ' search dialog opens.
            If tip <> enum_TipLista.ListaMateriale AndAlso tip <> enum_TipLista.Nedefinit Then
                MsgBox("Nu puteti adauga un material tehnologic intr-o lista de utilaje!")
                Return False
            End If

            Dim frmDestinatie As New frmCautare(frmCautare.enum_SursaFindAdd.addmateriallistaanexa, "", "Adaugare material tehnologic la lista", "Introduceti un criteriu de cautare")
            Do While Not frmDestinatie.ShowDialog() = Windows.Forms.DialogResult.Cancel
                For cntNod As Integer = 0 To frmDestinatie.CoduriResurseAlese.Count - 1

                    'verificare daca materialul exista deja in lista
                    expr = "SELECT COUNT(*) FROM Link_ListaResurse_Material " & _
                           "WHERE codListaResurse=" & codLista & " AND codMaterial=" & frmDestinatie.CoduriResurseAlese.Item(cntNod)

                    ' On a duplicate, the whole selection is cleared and Continue Do reopens the
                    ' search dialog, so codes after the duplicate in this batch are not added and
                    ' the grid refresh for this batch is skipped.
                    If CType(utilDB.executeScalar(expr), Int32) > 0 Then
                        MessageBox.Show("Materialul este deja in lista!" & vbNewLine & _
                        "Nu puteti adauga acelasi material de doua ori!")
                        frmDestinatie.CoduriResurseAlese.Clear()
                        Continue Do
                    End If


                    Dim um, denLista, um_new, denMaterial As String
                    um = CType(utilDB.executeScalar("SELECT UM FROM ListaResurse WHERE codListaResurse = " & codLista), Object).ToString()
                    ' SUBSTRING from position 8 drops the "Lista: " prefix written by
                    ' modificaListaAnexa, so the ratio dialog shows the bare list name.
                    denLista = CType(utilDB.executeScalar("SELECT SUBSTRING(Denumire,8,LEN(Denumire)) FROM ListaResurse WHERE codListaResurse = " & codLista), Object).ToString()
                    um_new = CType(utilDB.executeScalar("SELECT UM FROM MaterialTehnologic WHERE codMaterial= " & frmDestinatie.CoduriResurseAlese.Item(cntNod)), Object).ToString()
                    denMaterial = CType(utilDB.executeScalar("SELECT Denumire FROM MaterialTehnologic WHERE codMaterial= " & frmDestinatie.CoduriResurseAlese.Item(cntNod)), Object).ToString()

                    Dim raportUM As Decimal = 0

                    ' The units match when they are equal after trimming and lowercasing; for
                    ' example, " Kg" and "kg" give a ratio of 1 with no dialog.
                    If um.ToLower.Trim = um_new.ToLower.Trim Then
                        raportUM = 1
                    Else

                        Dim frmUMConverter As New frmRaportUM("1 " & um & " " & denLista, um_new & " " & denMaterial, "?,???")

                        ' Cancelling the ratio dialog ends the whole method with False; materials
                        ' already inserted earlier in the batch stay linked.
                        If frmUMConverter.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                            Return False
                        Else
                            frmCronometru_startCronometrare()

                            ' When the dialog reports the ratio as inverted, its reciprocal is
                            ' stored; for example, a Raport of 4 gives 0.25.
                            If frmUMConverter.Inversat Then
                                raportUM = Optim.getDecimalValue(1D / frmUMConverter.Raport)
                            Else
                                raportUM = Optim.getDecimalValue(frmUMConverter.Raport)
                            End If

                        End If
                    End If

                    ' The position is recounted for each material, so a batch of three added to a
                    ' list of 2 gets positions 3, 4 and 5.
                    Dim Pozitie As Int64 = CType(utilDB.executeScalar( _
                    "SELECT COUNT(*) FROM Link_ListaResurse_Material " & _
                    "WHERE codListaResurse=" & codLista), Integer)
                    Pozitie += 1

                    expr = "INSERT INTO Link_ListaResurse_Material( codListaResurse, codMaterial, Pozitie, Raport) " & vbNewLine & _
                           " VALUES ( " & codLista & ", " & frmDestinatie.CoduriResurseAlese.Item(cntNod) & ", " & Pozitie & ", " & VirgulaInPunctDec(raportUM) & ")"
                    utilDB.executeNonQuery(expr)

                    If tip = 0 Then
                        expr = "UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = " & codLista
                        utilDB.executeNonQuery(expr)
                    End If

                Next

                ' The grid is refreshed once per batch, after all chosen codes are processed.
                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                Else
                    filltblResurseListeAnexe()
                End If

                frmDestinatie.CoduriResurseAlese.Clear()

                frmCronometru_stopCronometrare("Adauga Material la Lista Anexa")
            Loop
        End If

        Return True
    End Function

    ''' <summary>
    ''' Starts the add-new wizard in the mode that matches the list's Tip: 33 for ListaUtilaje, and
    ''' 32 for ListaMateriale or Nedefinit. Any other Tip only shows a message, and errors from the
    ''' query or the wizard are shown in a message box.
    ''' </summary>
    Private Sub adaugaMaterialTehnologicNouLista()
        If treeResurse.GetTipNod = TipNodTree.ListaMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then
            Dim codLista As Long
            Select Case treeResurse.GetTipNod
                Case TipNodTree.ListaMateriale
                    codLista = codListaResurseMaterialReal

                Case TipNodTree.ListaUtilaje
                    codLista = codListaResurseUtilajReal
            End Select


            Dim expr As String = "SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codLista
            Dim tip As Long

            Try
                tip = Convert.ToInt32(Optim.getDecimalValue(utilDB.executeScalar(expr), 0D))

                If tip = enum_TipLista.ListaUtilaje Then
                    Dim obWizAdaugModifResurse As New WizAdaugModifResurse(33, Me)
                    If obWizAdaugModifResurse.ShowDialog() = Windows.Forms.DialogResult.OK Then

                        ' Unlike adaugaMaterialTehnologicLista, the annex table is refilled first,
                        ' and fillGrid runs only if that leaves the grid empty.
                        filltblResurseListeAnexe()
                        If dgvResurse.Rows.Count = 0 Then
                            fillGrid()
                        End If

                    End If
                ElseIf tip = enum_TipLista.ListaMateriale OrElse tip = enum_TipLista.Nedefinit Then
                    Dim obWizAdaugModifResurse As New WizAdaugModifResurse(32, Me)
                    If obWizAdaugModifResurse.ShowDialog() = Windows.Forms.DialogResult.OK Then

                        filltblResurseListeAnexe()
                        If dgvResurse.Rows.Count = 0 Then
                            fillGrid()
                        End If

                    End If
                Else
                    MsgBox("Nu puteti adauga un material tehnologic in acceasta lista!")
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Opens the add wizard in mode 28 with the CAEN combo preset to the selected CAEN code, so the
    ''' new material starts under the current CAEN group.
    ''' </summary>
    Private Sub adaugaMaterialTehnologicNou_CAEN_CPSA()
        If treeResurse.GetTipNod = TipNodTree.Materiale OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCAEN OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCPSA Then
            Dim codCAEN As Long = -1
            Dim codCPSA As Long = -1

            Try
                codCAEN = Me.codCAENReal
                codCPSA = Me.codCPSAReal

                Dim frm As New WizAdaugModifResurse(28, Me)
                frm.cboCAEN.SelectedValue = codCAENReal

                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    filltblMaterialeCAEN()
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                    ' After the refresh, the grid row whose codMaterial equals the wizard's
                    ' codResursa is selected, which shows the new material to the user.
                    selectLinieInGrid(dgvResurse, "codMaterial", frm.codResursa, False)
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

    End Sub

#End Region

End Class
