' Handles the resource tree's context-menu commands: adding and deleting resource groups, picking
' the sort key and picking which fields appear in node captions. Each handler reads the selected
' node's type from treeResurse and acts only on the family of node types that matches it. Group
' changes are written to the database with SQL built from the input text, then the tree is rebuilt
' by clearing _tblTreeResurse, calling fillTree and reloading that family's children. Sort and
' display choices live in form-level fields (tipSortare..., tipAfisare...) that are set before the
' reload and kept between reloads. After most commands the node selected before the rebuild is
' selected again. With Option Compare Text, the VB string comparisons here, such as the empty-name
' test, ignore case.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.PMClase
Imports GarneTo.DataSourceComponents


Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    'Variabile constituente ale tree-ului de resurse

#Region "Operatii pe Nod"
    ''' <summary>
    ''' Creates a new group under the selected branch. Utilaje, Echipamente, Fraht/FrahtGrupa and
    ''' Transport/TransportGrupa are handled, and each uses its own group table. Any other node type
    ''' skips the Select, and the handler only reselects the node.
    ''' </summary>
    Private Sub tsmiAdGrup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdGrup.Click
        Dim codNodSelectat As Long

        ' The code is read before any rebuild, because clearing and refilling _tblTreeResurse
        ' discards the current selection, and it is needed again at the end.
        codNodSelectat = treeResurse.GetCodNod

        ' All four branches follow one pattern: ask for a name, reject a name already present in
        ' the group table, insert MAX(code)+1, then refresh the tree. Only the Transport branch
        ' refreshes differently.
        Select Case treeResurse.GetTipNod
            Case frmResurse.TipNodTree.Utilaje
                'este utilaj
                Dim inpBox As InputBox

                inpBox = New InputBox("Introduceti Denumirea", "Denumire")
                inpBox.StartPosition = FormStartPosition.CenterParent

                ' Cancel or an empty name ends the branch without touching the database, and the
                ' node is still reselected below.
                If inpBox.ShowDialog = Windows.Forms.DialogResult.OK AndAlso inpBox.Value.ToString <> "" Then
                    Dim verifCategUti As Long
                    Dim codCategUti As Long
                    Dim sqlAdaugCategUti As String
                    ' Single quotes are doubled so the name fits inside a SQL string literal, for
                    ' example O'Neil becomes O''Neil. A non-zero count means a group with the same
                    ' Denumire already exists, and the warning is shown instead.
                    verifCategUti = CInt(utilDB.executeScalar("SELECT COUNT(*) FROM GrupUtilaj WHERE Denumire = '" & inpBox.Value.ToString.Replace("'", "''") & "'"))

                    If verifCategUti = 0 Then
                        ' The new key is the current maximum plus one. If MAX(codGrupUtilaj) is
                        ' 41, the new group gets 42. The count, the maximum and the insert are
                        ' three separate statements with no transaction around them.
                        codCategUti = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codGrupUtilaj) FROM GrupUtilaj"))
                        sqlAdaugCategUti = "INSERT INTO GrupUtilaj( codGrupUtilaj, Denumire) " & vbCrLf & _
                                            " VALUES ( " & codCategUti + 1 & ", '" & inpBox.Value.ToString.Replace("'", "''") & "')"
                        utilDB.executeNonQuery(sqlAdaugCategUti)
                        ' The whole tree is rebuilt and the utilaje children are reloaded with the
                        ' current tipSortareUtilaj, so the new group appears in the active sort
                        ' order.
                        Me._tblTreeResurse.Clear()
                        fillTree()
                        addTreeCopiiUtilaje(tipSortareUtilaj)
                    Else
                        MessageBox.Show("Categoria de utilaj exista deja!", "Atentie!", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            ' Same flow against GrupEchipamente. The children are reloaded with
            ' addTreeCopiiEchipamente, which takes no sort argument.
            Case frmResurse.TipNodTree.Echipamente
                'este echipament
                Dim inpBox As InputBox

                inpBox = New InputBox("Introduceti Denumirea", "Denumire")
                inpBox.StartPosition = FormStartPosition.CenterParent

                If inpBox.ShowDialog = Windows.Forms.DialogResult.OK AndAlso inpBox.Value.ToString <> "" Then
                    Dim verifCategEchip As Long
                    Dim codCategEchip As Long
                    Dim sqlAdaugCategEchip As String

                    verifCategEchip = CInt(utilDB.executeScalar("SELECT COUNT(*) FROM GrupEchipamente WHERE Denumire = '" & inpBox.Value.ToString.Replace("'", "''") & "'"))

                    If verifCategEchip = 0 Then
                        codCategEchip = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codGrupEchipamente) FROM GrupEchipamente"))
                        sqlAdaugCategEchip = "INSERT INTO GrupEchipamente( codGrupEchipamente, Denumire) " & vbCrLf & _
                                            " VALUES ( " & codCategEchip + 1 & ", '" & inpBox.Value.ToString.Replace("'", "''") & "')"
                        utilDB.executeNonQuery(sqlAdaugCategEchip)
                        Me._tblTreeResurse.Clear()
                        fillTree()
                        addTreeCopiiEchipamente()
                    Else
                        MessageBox.Show("Categoria de utilaj exista deja!", "Atentie!", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            ' Both the top Fraht node and one of its groups add to GrupParcAuto, so a group can be
            ' created while a sibling group is selected.
            Case frmResurse.TipNodTree.Fraht, frmResurse.TipNodTree.FrahtGrupa
                'este mijloc de transport
                Dim InptBox As InputBox
                InptBox = New InputBox("Introduceti Denumirea", "Denumire")
                InptBox.StartPosition = FormStartPosition.CenterParent

                If InptBox.ShowDialog = Windows.Forms.DialogResult.OK AndAlso InptBox.Value.ToString <> "" Then
                    Dim verifCategTransp As Long
                    Dim codCategTransp As Long
                    Dim sqlAdaugCategTransp As String

                    verifCategTransp = CInt(utilDB.executeScalar("SELECT COUNT(*) FROM GrupParcAuto WHERE Denumire = '" & InptBox.Value.ToString.Replace("'", "''") & "'"))

                    If verifCategTransp = 0 Then
                        codCategTransp = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codGrupParcAuto) FROM GrupParcAuto"))
                        sqlAdaugCategTransp = "INSERT INTO GrupParcAuto( codGrupParcAuto, Denumire) " & vbCrLf & _
                                            " VALUES ( " & codCategTransp + 1 & ", '" & InptBox.Value.ToString.Replace("'", "''") & "')"
                        utilDB.executeNonQuery(sqlAdaugCategTransp)
                        Me._tblTreeResurse.Clear()
                        fillTree()
                        addTreeCopiiMijlocTransport()
                    Else
                        MessageBox.Show("Categoria de utilaj exista deja!", "Atentie!", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            ' Transport differs from the other branches: after the insert, the tree is not
            ' rebuilt. A single row is appended to _tblTreeResurse for the new group.
            Case frmResurse.TipNodTree.Transport, frmResurse.TipNodTree.TransportGrupa
                'este transport
                Dim InptBox As InputBox
                InptBox = New InputBox("Introduceti Denumirea", "Denumire")
                InptBox.StartPosition = FormStartPosition.CenterParent

                If InptBox.ShowDialog = Windows.Forms.DialogResult.OK AndAlso InptBox.Value.ToString <> "" Then
                    Dim verifCategTransp As Long
                    Dim codCategTransp As Long
                    Dim sqlAdaugCategTransp As String
                    verifCategTransp = CInt(utilDB.executeScalar("SELECT COUNT(*) FROM GrupTransport WHERE Denumire = '" & InptBox.Value.ToString.Replace("'", "''") & "'"))

                    If verifCategTransp = 0 Then
                        codCategTransp = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codGrupTransport) FROM GrupTransport"))
                        sqlAdaugCategTransp = "INSERT INTO GrupTransport( codGrupTransport, Denumire) " & vbCrLf & _
                                            " VALUES ( " & codCategTransp + 1 & ", '" & InptBox.Value.ToString.Replace("'", "''") & "')"
                        utilDB.executeNonQuery(sqlAdaugCategTransp)
                        Dim denumire As String
                        Dim grupTransportRow As DSDate.TreeViewSourceRow
                        ' The caption combines the new database code and the name. With code 42
                        ' and the name "Macarale", it reads "42 - Macarale".
                        denumire = CStr(codCategTransp + 1) & " - " & InptBox.Value.ToString
                        ' The tree key is the database code plus 710000000, and the parent key is
                        ' 700000000. For code 42 the node key is 710000042. The same denumire
                        ' fills both text columns, and the remaining arguments are fixed defaults
                        ' for the new row.
                        grupTransportRow = _tblTreeResurse.AddTreeViewSourceRow(CLng(codCategTransp + 1 + 710000000), 700000000, denumire, _
                        denumire, "Black", -1, -1, False, 0, String.Empty, _
                        False, 0, False, False, 0, _
                        String.Empty, 1, 1, 1, False, String.Empty, Today, Today, Today, False, 0)
                        ' TipNod is set after the row is created, so the new node reports
                        ' TransportGrupa and later handlers, such as delete, treat it as a
                        ' transport group.
                        grupTransportRow("TipNod") = TipNodTree.TransportGrupa
                    Else
                        MessageBox.Show("Categoria de utilaj exista deja!", "Atentie!", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If

                End If

        End Select
        ' Restores the selection saved at the start, which matters after the branches that rebuilt
        ' the tree.
        treeResurse.selectNod(codNodSelectat, True)
    End Sub

    ''' <summary>
    ''' Deletes the selected group after a Yes/No confirmation. Only UtilajeGrupa, TransportGrupa
    ''' and FrahtGrupa nodes are handled. The code to delete comes from form-level fields
    ''' (codUtilajGrupaReal, codTransportGrupaReal, codMijlocTransportGrupaReal), not from the node,
    ''' so those fields decide which row is removed.
    ''' </summary>
    Private Sub tsmiStergeGrup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergeGrup.Click
        Select Case treeResurse.GetTipNod
            Case TipNodTree.UtilajeGrupa  'este GrupUtilaj
                Dim sqlUti As String = String.Empty
                Dim rezultat As MsgBoxResult
                rezultat = MessageBox.Show("Stergeti categoria?", "Atentie!", MessageBoxButtons.YesNo)
                ' Any answer other than Yes leaves the database and the tree untouched.
                If rezultat = MsgBoxResult.Yes Then
                    Dim sqlUtiCon As New SqlConnection(utilDB.dataBaseConnectionString)
                    Try
                        Dim sqlUtiTran As SqlTransaction
                        sqlUtiCon.Open()
                        ' Both deletes run on one connection inside one transaction, so either the
                        ' links and the group are removed together or neither is.
                        sqlUtiTran = sqlUtiCon.BeginTransaction
                        Try
                            ' Link rows that tie utilaje to this group are removed first. Deleting
                            ' the GrupUtilaj row before them would leave links pointing at a
                            ' missing group. Only the link rows are deleted: the utilaje
                            ' themselves stay.
                            sqlUti = "DELETE FROM Link_Utilaj_GrupUtilaj WHERE codGrupUtilaj=" & codUtilajGrupaReal
                            utilDB.executeNonQuery(sqlUti, sqlUtiCon, sqlUtiTran)

                            sqlUti = "DELETE FROM GrupUtilaj WHERE codGrupUtilaj=" & codUtilajGrupaReal
                            utilDB.executeNonQuery(sqlUti, sqlUtiCon, sqlUtiTran)
                            ' The tree is rebuilt only after the commit, so it reflects the
                            ' committed state, with the current utilaje sort.
                            sqlUtiTran.Commit()

                            Me._tblTreeResurse.Clear()
                            fillTree()
                            addTreeCopiiUtilaje(tipSortareUtilaj)
                        Catch ex As Exception
                            ' On any failure in the deletes or the rebuild, the transaction is
                            ' rolled back and the exception goes on to the caller. Nothing here
                            ' shows a message.
                            sqlUtiTran.Rollback()
                            Throw ex
                        End Try
                    Finally
                        ' Runs on success and on failure, so the connection opened above is always
                        ' closed.
                        sqlUtiCon.Close()
                    End Try
                End If

            ' Same two-step delete for transport groups: links in Link_Transport_GrupTransport
            ' first, then the GrupTransport row. Afterwards addTreeCopiiTransport reloads the
            ' branch.
            Case TipNodTree.TransportGrupa ' este GrupTransport
                Dim sqlTransp As String = String.Empty
                Dim rezultat As MsgBoxResult
                rezultat = MessageBox.Show("Stergeti categoria?", "Atentie!", MessageBoxButtons.YesNo)
                If rezultat = MsgBoxResult.Yes Then
                    Dim sqlTranspCon As New SqlConnection(utilDB.dataBaseConnectionString)
                    Try
                        Dim sqlTranspTran As SqlTransaction
                        sqlTranspCon.Open()
                        sqlTranspTran = sqlTranspCon.BeginTransaction
                        Try
                            sqlTransp = "DELETE FROM Link_Transport_GrupTransport WHERE codGrupTransport=" & codTransportGrupaReal
                            utilDB.executeNonQuery(sqlTransp, sqlTranspCon, sqlTranspTran)

                            sqlTransp = "DELETE FROM GrupTransport WHERE codGrupTransport=" & codTransportGrupaReal
                            utilDB.executeNonQuery(sqlTransp, sqlTranspCon, sqlTranspTran)
                            sqlTranspTran.Commit()

                            Me._tblTreeResurse.Clear()
                            fillTree()
                            addTreeCopiiTransport()
                        Catch ex As Exception
                            sqlTranspTran.Rollback()
                            Throw ex
                        End Try
                    Finally
                        sqlTranspCon.Close()
                    End Try
                End If

            ' Same two-step delete for Fraht groups, using the ParcAuto link and group tables,
            ' then a reload through addTreeCopiiMijlocTransport.
            Case TipNodTree.FrahtGrupa ' este grup MijloaceDeTransport (Fraht)
                Dim sqlTranspFrah As String = String.Empty
                Dim rezultat As MsgBoxResult
                rezultat = MessageBox.Show("Stergeti categoria?", "Atentie!", MessageBoxButtons.YesNo)
                If rezultat = MsgBoxResult.Yes Then
                    Dim sqlTranspFrahCon As New SqlConnection(utilDB.dataBaseConnectionString)
                    Try
                        Dim sqlTranspFrahTran As SqlTransaction
                        sqlTranspFrahCon.Open()
                        sqlTranspFrahTran = sqlTranspFrahCon.BeginTransaction
                        Try
                            sqlTranspFrah = "DELETE FROM Link_ParcAuto_GrupParcAuto WHERE codGrupParcAuto=" & codMijlocTransportGrupaReal
                            utilDB.executeNonQuery(sqlTranspFrah, sqlTranspFrahCon, sqlTranspFrahTran)

                            sqlTranspFrah = "DELETE FROM GrupParcAuto WHERE codGrupParcAuto=" & codMijlocTransportGrupaReal
                            utilDB.executeNonQuery(sqlTranspFrah, sqlTranspFrahCon, sqlTranspFrahTran)
                            sqlTranspFrahTran.Commit()

                            Me._tblTreeResurse.Clear()
                            fillTree()
                            addTreeCopiiMijlocTransport()
                        Catch ex As Exception
                            sqlTranspFrahTran.Rollback()
                            Throw ex
                        End Try
                    Finally
                        sqlTranspFrahCon.Close()
                    End Try
                End If
        End Select
    End Sub

#End Region

#Region "Operatii Sortare"
    ''' <summary>
    ''' Chooses the code-based sort for the family of the selected node. The three sort items act
    ''' like radio buttons: one is checked and the other two are cleared.
    ''' </summary>
    Private Sub tsmiSortareResCAEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSortareResCAEN.Click
        ' Clicking the item that is already checked does nothing, which avoids a needless rebuild.
        If tsmiSortareResCAEN.Checked = False Then
            tsmiSortareResCAEN.Checked = True
            tsmiSortareResCheie.Checked = False
            tsmiSortareResDen.Checked = False
            Dim codNodSelectat As Long
            Dim selectedNode As DataSourceTreeNode
            selectedNode = Me.treeResurse.SelectedDataSourceNode

            ' SelectedDataSourceNode is read directly, so a node has to be selected when this item
            ' is clicked.
            codNodSelectat = selectedNode.codNod
            Dim tipNod As TipNodTree
            tipNod = treeResurse.GetTipNod
            ' This one menu item maps to a different sort key for each family: codGrupUtilaj for
            ' utilaje, codCAEN for materials and offer materials, codCOR for manopera, and
            ' codLista/codListaUti/codListaArt for the annex lists. Each family keeps its own
            ' field, so changing one family's sort does not change another's.
            Select Case tipNod
                Case TipNodTree.UtilajeGrupa, TipNodTree.Utilaje
                    tipSortareUtilaj = SortareTree.codGrupUtilaj
                    Me._tblTreeResurse.Clear()
                    fillTree()
                    addTreeCopiiUtilaje(tipSortareUtilaj)

                Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                    tipSortareMateriale = SortareTree.codCAEN
                    Me._tblTreeResurse.Clear()
                    fillTree()
                    addTreeCopiiMateriale(tipSortareMateriale)
                Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, _
                TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaParteneri
                    tipSortareMatOferta = SortareTree.codCAEN
                    Me._tblTreeResurse.Clear()
                    fillTree()
                    addTreeCopiiMatOfertaCAEN(tipSortareMatOferta)
                Case TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                    tipSortareManopera = SortareTree.codCOR
                    Me._tblTreeResurse.Clear()
                    fillTree()
                    addTreeCopiiManopera(tipSortareManopera)
                Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale
                    tipSortareListeMat = SortareTree.codLista
                    Me._tblTreeResurse.Clear()
                    fillTree()
                    addTreeCopiiListeAnexeMateriale(tipSortareListeMat)

                Case TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                    tipSortareListeUti = SortareTree.codListaUti
                    Me._tblTreeResurse.Clear()
                    fillTree()
                    addTreeCopiiListeAnexeUtilaje(tipSortareListeUti)

                Case TipNodTree.ListeAnexeArticole, TipNodTree.ListaArticole
                    tipSortareListeArt = SortareTree.codListaArt
                    Me._tblTreeResurse.Clear()
                    fillTree()
                    addTreeCopiiListeAnexeArticole(tipSortareListeArt)

            End Select
            ' Node types outside these Cases change only the check marks; the tree is not rebuilt,
            ' yet the saved node is still reselected.
            treeResurse.selectNod(codNodSelectat, True)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Keyword sort exists only for materials and offer materials. For any other node type, nothing
    ''' happens, and even the check marks stay as they are.
    ''' </summary>
    Private Sub tsmiSortareResCheie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSortareResCheie.Click
        If treeResurse.GetTipNod = TipNodTree.Materiale OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCAEN OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCPSA Then
            ' As with the other sort items, a click on the already checked item is ignored.
            If tsmiSortareResCheie.Checked = False Then

                tipSortareMateriale = SortareTree.cuvantCheie
                tsmiSortareResCheie.Checked = True
                tsmiSortareResCAEN.Checked = False
                tsmiSortareResDen.Checked = False
                Me._tblTreeResurse.Clear()
                fillTree()
                addTreeCopiiMateriale(tipSortareMateriale)
                ' codNodSelectat is not declared in this handler, so it refers to the form-level
                ' member of that name, not to a value read from the tree here.
                treeResurse.selectNod(codNodSelectat, True)
            Else
                Exit Sub
            End If
        ElseIf treeResurse.GetTipNod = TipNodTree.MatOferta OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaCAEN _
        OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaCPSA OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaParteneri Then
            ' Offer materials store their choice in tipSortareMatOferta, separate from
            ' tipSortareMateriale, and reload through addTreeCopiiMatOfertaCAEN.
            If tsmiSortareResCheie.Checked = False Then

                tipSortareMatOferta = SortareTree.cuvantCheie
                tsmiSortareResCheie.Checked = True
                tsmiSortareResCAEN.Checked = False
                tsmiSortareResDen.Checked = False
                Me._tblTreeResurse.Clear()
                fillTree()
                addTreeCopiiMatOfertaCAEN(tipSortareMatOferta)
                treeResurse.selectNod(codNodSelectat, True)
            Else
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Chooses sorting by name (SortareTree.Denumire) for the selected node's family. The check
    ''' marks switch before the type test, so for a node type not listed below, only the marks
    ''' change.
    ''' </summary>
    Private Sub tsmiSortareResDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSortareResDen.Click
        If tsmiSortareResDen.Checked = False Then
            tsmiSortareResDen.Checked = True
            tsmiSortareResCheie.Checked = False
            tsmiSortareResCAEN.Checked = False
            ' GetTipNod is called again in each condition. It is read from the current selection
            ' before any rebuild, so every test sees the same type.
            If treeResurse.GetTipNod = TipNodTree.UtilajeGrupa OrElse treeResurse.GetTipNod = TipNodTree.Utilaje Then
                tipSortareUtilaj = SortareTree.Denumire
                Me._tblTreeResurse.Clear()
                fillTree()
                addTreeCopiiUtilaje(tipSortareUtilaj)
            ElseIf treeResurse.GetTipNod = TipNodTree.Materiale _
            OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCAEN OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCPSA Then
                tipSortareMateriale = SortareTree.Denumire
                Me._tblTreeResurse.Clear()
                fillTree()
                addTreeCopiiMateriale(tipSortareMateriale)
            ElseIf treeResurse.GetTipNod = TipNodTree.MatOferta OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaCAEN _
            OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaCPSA OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaParteneri Then
                tipSortareMatOferta = SortareTree.Denumire
                Me._tblTreeResurse.Clear()
                fillTree()
                addTreeCopiiMatOfertaCAEN(tipSortareMatOferta)
            ElseIf treeResurse.GetTipNod = TipNodTree.Manopera OrElse treeResurse.GetTipNod = TipNodTree.ManoperaCOR OrElse treeResurse.GetTipNod = TipNodTree.ManoperaCOR2 Then
                tipSortareManopera = SortareTree.Denumire
                Me._tblTreeResurse.Clear()
                fillTree()
                addTreeCopiiManopera(tipSortareManopera)
            ElseIf treeResurse.GetTipNod = TipNodTree.ListeAnexeMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListaMateriale Then
                tipSortareListeMat = SortareTree.Denumire
                Me._tblTreeResurse.Clear()
                fillTree()
                addTreeCopiiListeAnexeMateriale(tipSortareListeMat)
            ElseIf treeResurse.GetTipNod = TipNodTree.ListeAnexeUtilaje OrElse _
            treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then
                tipSortareListeUti = SortareTree.Denumire
                Me._tblTreeResurse.Clear()
                fillTree()
                addTreeCopiiListeAnexeUtilaje(tipSortareListeUti)
            ElseIf treeResurse.GetTipNod = TipNodTree.ListeAnexeArticole OrElse treeResurse.GetTipNod = TipNodTree.ListaArticole Then
                tipSortareListeArt = SortareTree.Denumire
                Me._tblTreeResurse.Clear()
                fillTree()
                addTreeCopiiListeAnexeArticole(tipSortareListeArt)
            End If
            ' As in the keyword handler, this uses the form-level codNodSelectat member, since no
            ' local of that name exists here.
            treeResurse.selectNod(codNodSelectat, True)
        Else
            Exit Sub
        End If

    End Sub
#End Region

#Region "Operatii Afisare"

    ''' <summary>
    ''' Toggles whether the CAEN code is part of node captions for the selected family, then
    ''' rebuilds the tree. The result is stored as a string of digits: one digit for each checked
    ''' display item, in a fixed order.
    ''' </summary>
    Private Sub tsmiAfisareCAEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAfisareCAEN.Click

        If treeResurse.GetTipNod = TipNodTree.Utilaje OrElse treeResurse.GetTipNod = TipNodTree.UtilajeGrupa Then
            ' CAEN can be unchecked only while another display item is still checked. If CAEN is
            ' the only one checked, the click leaves it checked, so captions never end up with no
            ' field at all.
            If tsmiAfisareCAEN.Checked = True Then
                If tsmiAfisareDen.Checked = True Then
                    tsmiAfisareCAEN.Checked = False
                End If
            Else
                tsmiAfisareCAEN.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            fillTree()
            ' Utilaje use "1" for CAEN and "2" for name. With both checked the value is "12", with
            ' only the name it is "2", and the string is built fresh from the current check
            ' states.
            tipAfisareUtilaj = String.Empty
            If tsmiAfisareCAEN.Checked Then
                tipAfisareUtilaj = "1"
            End If
            If tsmiAfisareDen.Checked Then
                tipAfisareUtilaj = tipAfisareUtilaj & "2"
            End If
            ' The current sort choice is passed unchanged, so switching display fields keeps the
            ' sort order.
            addTreeCopiiUtilaje(tipSortareUtilaj)
        ElseIf treeResurse.GetTipNod = TipNodTree.Materiale OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCAEN _
        OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCPSA Then
            ' Materials have three display items, so CAEN may be unchecked if either the name or
            ' the keyword item is still checked.
            If tsmiAfisareCAEN.Checked = True Then
                If tsmiAfisareDen.Checked = True OrElse _
                tsmiAfisareCheie.Checked = True Then
                    tsmiAfisareCAEN.Checked = False
                End If
            Else
                tsmiAfisareCAEN.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            fillTree()
            ' Materials encode CAEN as "1", keyword as "2" and name as "3". CAEN plus name gives
            ' "13", and all three give "123".
            tipAfisareMateriale = String.Empty
            If tsmiAfisareCAEN.Checked Then
                tipAfisareMateriale = "1"
            End If
            If tsmiAfisareCheie.Checked Then
                tipAfisareMateriale = tipAfisareMateriale & "2"
            End If
            If tsmiAfisareDen.Checked Then
                tipAfisareMateriale = tipAfisareMateriale & "3"
            End If
            addTreeCopiiMateriale(tipSortareMateriale)
        ElseIf treeResurse.GetTipNod = TipNodTree.MatOferta OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaCAEN _
        OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaCPSA OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaParteneri Then
            If tsmiAfisareCAEN.Checked = True Then
                If tsmiAfisareDen.Checked = True OrElse _
                tsmiAfisareCheie.Checked = True Then
                    tsmiAfisareCAEN.Checked = False
                End If
            Else
                tsmiAfisareCAEN.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            fillTree()
            ' Offer materials write the same tipAfisareMateriale field as materials, so the
            ' display choice is shared by both families, while their sort fields stay separate.
            tipAfisareMateriale = String.Empty
            If tsmiAfisareCAEN.Checked Then
                tipAfisareMateriale = "1"
            End If
            If tsmiAfisareCheie.Checked Then
                tipAfisareMateriale = tipAfisareMateriale & "2"
            End If
            If tsmiAfisareDen.Checked Then
                tipAfisareMateriale = tipAfisareMateriale & "3"
            End If
            addTreeCopiiMatOfertaCAEN(tipSortareMatOferta)
        ElseIf treeResurse.GetTipNod = TipNodTree.Manopera OrElse treeResurse.GetTipNod = TipNodTree.ManoperaCOR OrElse treeResurse.GetTipNod = TipNodTree.ManoperaCOR2 Then
            ' Manopera and the three annex-list families use the two-item rule again ("1" CAEN,
            ' "2" name), each in its own tipAfisare... field.
            If tsmiAfisareCAEN.Checked = True Then
                If tsmiAfisareDen.Checked = True Then
                    tsmiAfisareCAEN.Checked = False
                End If
            Else
                tsmiAfisareCAEN.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            fillTree()
            tipAfisareManopera = String.Empty
            If tsmiAfisareCAEN.Checked Then
                tipAfisareManopera = "1"
            End If
            If tsmiAfisareDen.Checked Then
                tipAfisareManopera = tipAfisareManopera & "2"
            End If

            addTreeCopiiManopera(tipSortareManopera)
        ElseIf treeResurse.GetTipNod = TipNodTree.ListeAnexeMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListaMateriale Then
            If tsmiAfisareCAEN.Checked = True Then
                If tsmiAfisareDen.Checked = True Then
                    tsmiAfisareCAEN.Checked = False
                End If
            Else
                tsmiAfisareCAEN.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            fillTree()
            tipAfisareListaMat = String.Empty
            If tsmiAfisareCAEN.Checked Then
                tipAfisareListaMat = "1"
            End If
            If tsmiAfisareDen.Checked Then
                tipAfisareListaMat = tipAfisareListaMat & "2"
            End If

            addTreeCopiiListeAnexeMateriale(tipSortareListeMat)
        ElseIf treeResurse.GetTipNod = TipNodTree.ListeAnexeUtilaje OrElse treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then
            If tsmiAfisareCAEN.Checked = True Then
                If tsmiAfisareDen.Checked = True Then
                    tsmiAfisareCAEN.Checked = False
                End If
            Else
                tsmiAfisareCAEN.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            fillTree()
            tipAfisareListaUti = String.Empty
            If tsmiAfisareCAEN.Checked Then
                tipAfisareListaUti = "1"
            End If
            If tsmiAfisareDen.Checked Then
                tipAfisareListaUti = tipAfisareListaUti & "2"
            End If

            addTreeCopiiListeAnexeUtilaje(tipSortareListeUti)
        ElseIf treeResurse.GetTipNod = TipNodTree.ListeAnexeArticole OrElse treeResurse.GetTipNod = TipNodTree.ListaArticole Then
            If tsmiAfisareCAEN.Checked = True Then
                If tsmiAfisareDen.Checked = True Then
                    tsmiAfisareCAEN.Checked = False
                End If
            Else
                tsmiAfisareCAEN.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            fillTree()
            tipAfisareListaArt = String.Empty
            If tsmiAfisareCAEN.Checked Then
                tipAfisareListaArt = "1"
            End If
            If tsmiAfisareDen.Checked Then
                tipAfisareListaArt = tipAfisareListaArt & "2"
            End If
            addTreeCopiiListeAnexeArticole(tipSortareListeArt)
        End If
        ' Uses the form-level codNodSelectat member. For a node type matching none of the
        ' branches, nothing is rebuilt, but this reselect still runs.
        treeResurse.selectNod(codNodSelectat, True)
    End Sub

    ''' <summary>
    ''' Toggles the keyword field in captions for materials and offer materials. Unlike the CAEN
    ''' item, the check mark flips with no guard, so all display items can end up cleared, which
    ''' gives an empty tipAfisareMateriale.
    ''' </summary>
    Private Sub tsmiAfisareCheie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAfisareCheie.Click
        Dim codNodSelectat As Long
        ' The node code and type are read before the table is cleared, because fillTree replaces
        ' the rows they come from.
        codNodSelectat = Me.treeResurse.SelectedDataSourceNode.codNod
        Dim tipNod As TipNodTree
        tipNod = treeResurse.GetTipNod
        If tsmiAfisareCheie.Checked = True Then
            tsmiAfisareCheie.Checked = False
        Else
            tsmiAfisareCheie.Checked = True
        End If
        ' The clear and fillTree run for every node type, but the Select below reloads children
        ' only for the two material families, so for other types the tree is refilled without
        ' those children.
        Me._tblTreeResurse.Clear()
        fillTree()
        ' Uses the same digit encoding as the CAEN handler for materials. For example, keyword
        ' just checked with the name already checked gives "23".
        tipAfisareMateriale = String.Empty
        If tsmiAfisareCAEN.Checked Then
            tipAfisareMateriale = "1"
        End If
        If tsmiAfisareCheie.Checked Then
            tipAfisareMateriale = tipAfisareMateriale & "2"
        End If
        If tsmiAfisareDen.Checked Then
            tipAfisareMateriale = tipAfisareMateriale & "3"
        End If
        Select Case tipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                addTreeCopiiMateriale(tipSortareMateriale)
            Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaParteneri
                addTreeCopiiMatOfertaCAEN(tipSortareMatOferta)
        End Select
        ' Uses the local code saved above, so the node that was selected when the menu opened is
        ' selected again.
        treeResurse.selectNod(codNodSelectat, True)
    End Sub
#End Region
End Class
