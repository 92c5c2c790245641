' Sets the enabled and visible state of the investments form's menu items, toggles its layout
' panels and runs a few toolbar actions on the tree and the structure grid.
' setActivMeniuConditionat handles one item at a time, chosen by its name, and looks at the
' selected tree node, the copy buffer in _coduri_Copy resolved through _dtTree, the user's rights
' and a registry flag. It passes the template items to setMeniuSablonProiect, which queries the
' Structura table for the number of templates and for the n-th one. Each panel toggle first sets
' its button's Checked state and caption, then seteazaVizibilitatePanouri recomputes every
' split-container panel from all four buttons, so the buttons hold the layout state. Option
' Compare Text makes the string comparisons and the Select Case on item names below
' case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets Enabled, and for some items Visible, of one menu item chosen by its Name. nivel is the
    ''' node's menu level, nivelBazaDate its stored level and codParinteFiltrare the parent the view
    ''' is filtered by. An item whose name matches no case raises an exception, so every item passed
    ''' here must be listed below.
    ''' </summary>
    Private Sub setActivMeniuConditionat(ByRef item As ToolStripItem, ByVal nivel As Int64, ByVal nivelBazaDate As Int64,
                                         ByVal codParinteFiltrare As Int64)
        Select Case item.Name
            Case tsmiPaste.Name
                Dim nivelNodCopiat As Int64 = 0
                Dim codParinteNodCopiat As Int64 = 0
                ' Only the first copied code decides. If the buffer is empty, or that code no
                ' longer has a row in _dtTree, both values stay 0.
                If _coduri_Copy.Count > 0 Then
                    If _dtTree.FindBycodNod(_coduri_Copy.Item(0)) IsNot Nothing Then
                        With _dtTree.FindBycodNod(_coduri_Copy.Item(0))
                            nivelNodCopiat = .Nivel
                            codParinteNodCopiat = .codParinte
                        End With
                    End If
                End If
                If nivelNodCopiat = enum_NivelStructuri.DevizOferta_Comparativ Then          'sablon comparativ trimis prin copy
                    ' A copied comparative template can be pasted only into a project
                    ' filtered by the same parent the copied node came from.
                    If _nivelParintePaste = enum_NivelStructuri.Lista_Comparativa_Investitii AndAlso
                        codParinteFiltrare = codParinteNodCopiat Then
                        item.Enabled = True
                    Else
                        item.Enabled = False 'nu am intra in achest caz
                    End If
                Else 'tip copy normal 
                    ' The copied node's parent's stored level is matched with this node's stored level, not
                    ' with its menu level (9011 for a collection of the measurements window).
                    item.Enabled = (nivelBazaDate = _nivelParintePaste)
                End If
            Case tsmiCopy.Name
                ' Copy is only ever switched on here, for a measures-list menu node whose stored
                ' level is the project level. In every other case the item keeps the Enabled value
                ' it already had.
                If nivel = enum_NivelStructuri.Lista_Masuri Then
                    If nivelBazaDate = enum_NivelStructuri.Lista_Comparativa_Investitii Then
                        item.Enabled = True
                    End If
                End If
            Case tsmiAdaugareNou_DevizGeneral.Name, _
            tsmiAdaugareNou_DevizGeneral_1.Name, _
            tsmiAdaugareNou_DevizGeneral_5.Name, _
            tsmiAdaugareNou_DevizGeneral_10.Name, _
            tsmiAdaugareNou_DevizGeneral_n.Name
                ' Both conditions must hold: the user must not be restricted from the offers
                ' module, and the application rights must include the general estimate. And
                ' evaluates both sides.
                item.Enabled = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulDosarOfertare) And
                                  clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral
            Case tsmiAdaugareNou_ComparativInvestitii.Name, _
                tsmiAdaugareNou_ComparativInvestitii_1.Name, _
            tsmiAdaugareNou_ComparativInvestitii_5.Name, _
            tsmiAdaugareNou_ComparativInvestitii_10.Name, _
            tsmiAdaugareNou_ComparativInvestitii_n.Name
                ' Only the application rights flag decides, with no per-user restriction check.
                item.Enabled = clsDrepturiAplicatie.drepturiAplicatie.ComparativInvestitii
            Case tsmiRedenumire.Name
                ' And binds tighter than Or, so the tree test reads: (the name is neither of the
                ' two system templates) Or (the node has no parent, or its parent is not the DG
                ' template collection). Only those two templates inside that collection are
                ' blocked. When the grid has focus, the item is blocked only while the collection
                ' node itself is selected in the tree.
                item.Enabled = ((_controlSelectat Is trvInvestitii) AndAlso
                    ((CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Sablon HG 1179.2002") And
                    (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Sablon HG 28.2008") Or
                    (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Parent Is Nothing OrElse CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Parent.Text <> "Colectie Sabloane DG"))) _
                    OrElse ((_controlSelectat Is dgvInvestitiiStructura) AndAlso
                    (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Colectie Sabloane DG"))
            Case tsmiStergere.Name
                ' Same rule as rename: the two system templates inside the DG collection, or the
                ' collection itself while the grid has focus, cannot be deleted.
                item.Enabled = ((_controlSelectat Is trvInvestitii) AndAlso
                    ((CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Sablon HG 1179.2002") And
                    (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Sablon HG 28.2008") Or
                    (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Parent Is Nothing OrElse CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Parent.Text <> "Colectie Sabloane DG"))) _
                     OrElse ((_controlSelectat Is dgvInvestitiiStructura) AndAlso
                    (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Colectie Sabloane DG"))
            Case tsmiCut.Name
                ' Same rule as rename and delete, so cut is blocked for exactly the same nodes.
                item.Enabled = ((_controlSelectat Is trvInvestitii) AndAlso
                    ((CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Sablon HG 1179.2002") And
                    (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Sablon HG 28.2008") Or
                    (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Parent Is Nothing OrElse CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Parent.Text <> "Colectie Sabloane DG"))) _
                     OrElse ((_controlSelectat Is dgvInvestitiiStructura) AndAlso
                    (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Colectie Sabloane DG"))
            Case tsmiAdaugareNou_SablonDG.Name
                ' Blocked only while the selected tree node is the DG template collection itself.
                item.Enabled = (CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Text <> "Colectie Sabloane DG")
            Case tsmiAdaugareNou_Sablon.Name
                ' The parent template item passes no position, so setMeniuSablonProiect only
                ' checks whether any template exists. The numbered sub-items 1 to 10 each ask for
                ' the template at that position.
                setMeniuSablonProiect(item, nivelBazaDate)
            Case tsmiAdaugareNou_Sablon_Sablon_1.Name
                setMeniuSablonProiect(item, nivelBazaDate, 1)
            Case tsmiAdaugareNou_Sablon_Sablon_2.Name
                setMeniuSablonProiect(item, nivelBazaDate, 2)
            Case tsmiAdaugareNou_Sablon_Sablon_3.Name
                setMeniuSablonProiect(item, nivelBazaDate, 3)
            Case tsmiAdaugareNou_Sablon_Sablon_4.Name
                setMeniuSablonProiect(item, nivelBazaDate, 4)
            Case tsmiAdaugareNou_Sablon_Sablon_5.Name
                setMeniuSablonProiect(item, nivelBazaDate, 5)
            Case tsmiAdaugareNou_Sablon_Sablon_6.Name
                setMeniuSablonProiect(item, nivelBazaDate, 6)
            Case tsmiAdaugareNou_Sablon_Sablon_7.Name
                setMeniuSablonProiect(item, nivelBazaDate, 7)
            Case tsmiAdaugareNou_Sablon_Sablon_8.Name
                setMeniuSablonProiect(item, nivelBazaDate, 8)
            Case tsmiAdaugareNou_Sablon_Sablon_9.Name
                setMeniuSablonProiect(item, nivelBazaDate, 9)
            Case tsmiAdaugareNou_Sablon_Sablon_10.Name
                setMeniuSablonProiect(item, nivelBazaDate, 10)
            Case tsmiPM.Name
                ' The PM command needs a project node (the level DeschidereGantt opens) and the PMActiv registry flag. A
                ' missing flag counts as False. Visible follows Enabled, so the command is hidden
                ' rather than greyed out.
                item.Enabled = ((trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enum_NivelStructuri.Lista_Comparativa_Investitii) _
                                AndAlso Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("\FormInvestitii", "PMActiv"), _
                                                 False))
                item.Visible = item.Enabled
            Case Else
                Throw New Exception("xxxxxxxxxxxxxxxxxxxxxxxxxxxxxx")
        End Select
    End Sub

    Private Sub setMeniuSablonProiect(ByRef item As ToolStripItem, ByVal nivel As Int64, Optional ByVal pozitie As Int64 = -1)
        ' The collection type is taken from the top-level structure above the selected node, not
        ' from the node itself. Only the two template-project types change the item; any other
        ' type leaves it as it was.
        Dim tip As enum_tipuriColectii = trvInvestitii.getNod(getCodSturcturaTop(trvInvestitii.SelectedDataSourceNode.codNod)).DataSource.TipColectie
        Dim strSql As String = ""
        Dim nrSabloaneUtiliz As Integer
        Dim codSablonUtiliz As Int64
        Dim denumire As String
        Dim codSablonSistem As Int64
        Dim den As String
        ' This parent filter is appended to every query below, so counts and ranked rows come from
        ' the same set.
        Dim coduriSabloneSablon As String = " AND codParinte IN (" & 12 & ", " & 13 & ")"
        ' A negative position (the default -1) handles the parent item, and a positive one a
        ' numbered sub-item. Position 0 matches neither case and leaves the item untouched.
        Select Case pozitie
            Case Is < 0
                Select Case tip
                    Case enum_tipuriColectii.SablonProiect_Obisnuit
                        ' Counts the project-level structures of collection type 12 under the
                        ' parent filter. When there are none, the parent item is hidden and
                        ' disabled, so an empty submenu is not offered.
                        strSql = "SELECT count(codStructura) as nr FROM Structura WHERE Nivel=" & enum_NivelStructuri.Lista_Comparativa_Investitii & _
                        " AND TipColectie=" & 12 & coduriSabloneSablon
                        nrSabloaneUtiliz = Optim.getIntegerValue(utilDB.executeScalar(strSql))
                        If nrSabloaneUtiliz = 0 Then
                            item.Visible = False
                            item.Enabled = False
                        Else
                            item.Visible = True
                            item.Enabled = True
                        End If
                    Case enum_tipuriColectii.SablonProiect_AnexaHG
                        ' Same check as above, for collection type 13.
                        strSql = "SELECT count(codStructura) as nr FROM Structura WHERE Nivel=" & enum_NivelStructuri.Lista_Comparativa_Investitii & _
                        " AND TipColectie=" & 13 & coduriSabloneSablon
                        nrSabloaneUtiliz = Optim.getIntegerValue(utilDB.executeScalar(strSql))
                        If nrSabloaneUtiliz = 0 Then
                            item.Visible = False
                            item.Enabled = False
                        Else
                            item.Visible = True
                            item.Enabled = True
                        End If
                End Select
            Case Is > 0
                Select Case tip
                    Case enum_tipuriColectii.SablonProiect_Obisnuit
                        strSql = " SELECT count(codStructura) as nr FROM Structura WHERE Nivel=" & enum_NivelStructuri.Lista_Comparativa_Investitii & _
                        "     AND TipColectie=" & 12 & coduriSabloneSablon
                        nrSabloaneUtiliz = Optim.getIntegerValue(utilDB.executeScalar(strSql))
                        ' The n-th template exists only if the count reaches n. For example, with
                        ' 5 templates sub-item 3 is filled and shown, while sub-items 6 to 10 are
                        ' hidden.
                        If nrSabloaneUtiliz >= pozitie Then
                            ' ROW_NUMBER numbers the rows by Pozitie and TOP keeps the first
                            ' pozitie of them, so the outer filter autonr = pozitie picks exactly
                            ' the n-th row. For pozitie 3, rows 1 to 3 are kept and row 3 is
                            ' returned.
                            strSql = " SELECT S.Denumire FROM (SELECT TOP " & pozitie.ToString & _
                                     " (ROW_NUMBER() OVER(ORDER BY Pozitie)) as autonr, codStructura, Denumire FROM Structura WHERE Nivel=" & enum_NivelStructuri.Lista_Comparativa_Investitii & _
                                     " AND TipColectie=" & 12 & coduriSabloneSablon & _
                                     "  ORDER BY Pozitie ) S WHERE S.autonr=" & pozitie.ToString
                            denumire = Optim.getStringValue(utilDB.executeScalar(strSql))
                            ' The same ranking runs a second time to fetch the structure code. The
                            ' code goes into Tag to identify the template the item stands for, and
                            ' the name becomes its caption.
                            strSql = " SELECT S.codStructura FROM (SELECT TOP " & pozitie.ToString & _
                                     " (ROW_NUMBER() OVER(ORDER BY Pozitie)) as autonr, codStructura, Denumire FROM Structura WHERE Nivel=" & enum_NivelStructuri.Lista_Comparativa_Investitii & _
                                    " AND TipColectie=" & 12 & coduriSabloneSablon & _
                                     "  ORDER BY Pozitie ) S WHERE S.autonr=" & pozitie.ToString
                            codSablonSistem = Optim.getLongValue(utilDB.executeScalar(strSql))
                            item.Tag = codSablonSistem
                            item.Text = denumire.ToString
                            item.Visible = True
                            item.Enabled = True
                        Else
                            item.Visible = False
                            item.Enabled = False
                        End If
                    Case enum_tipuriColectii.SablonProiect_AnexaHG
                        strSql = " SELECT count(codStructura) as nr FROM Structura WHERE Nivel=" & enum_NivelStructuri.Lista_Comparativa_Investitii & _
                        "     AND TipColectie=" & 13 & coduriSabloneSablon
                        nrSabloaneUtiliz = Optim.getIntegerValue(utilDB.executeScalar(strSql))
                        ' Same count check and position-th selection as above, for type 13
                        ' templates.
                        If nrSabloaneUtiliz >= pozitie Then
                            strSql = " SELECT S.Denumire FROM (SELECT TOP " & pozitie.ToString & _
                                     " (ROW_NUMBER() OVER(ORDER BY Pozitie)) as autonr, codStructura, Denumire FROM Structura WHERE Nivel=" & enum_NivelStructuri.Lista_Comparativa_Investitii & _
                                    " AND TipColectie=" & 13 & coduriSabloneSablon & _
                                     "  ORDER BY Pozitie ) S WHERE S.autonr=" & pozitie.ToString

                            den = Optim.getStringValue(utilDB.executeScalar(strSql))
                            strSql = " SELECT S.codStructura FROM (SELECT TOP " & pozitie.ToString & _
                                     " (ROW_NUMBER() OVER(ORDER BY Pozitie)) as autonr, codStructura, Denumire FROM Structura WHERE Nivel=" & enum_NivelStructuri.Lista_Comparativa_Investitii & _
                                     " AND TipColectie=" & 13 & coduriSabloneSablon & _
                                     "  ORDER BY Pozitie ) S WHERE S.autonr=" & pozitie.ToString
                            codSablonUtiliz = Optim.getLongValue(utilDB.executeScalar(strSql))
                            item.Tag = codSablonUtiliz
                            item.Text = den.ToString
                            item.Visible = True
                            item.Enabled = True
                        Else
                            item.Visible = False
                            item.Enabled = False
                        End If
                End Select
        End Select

    End Sub


    '~~~~~~~~~~~~~~~~~~~ Subs

    Private Sub Handler_tsbtnIesire_Click()
        Me.Close()
    End Sub
    Private Sub Handler_tsbtnHideTree_Click()
        ' The click passes the opposite of the current Checked state; Checked means the panel is
        ' shown.
        AscundeAfiseazaTree(Not tsbtnHideTree.Checked)
    End Sub
    Private Sub AscundeAfiseazaTree(ByVal newValue As Boolean)
        tsbtnHideTree.Checked = newValue
        SplitContainer1.Panel1Collapsed = Not newValue
        If newValue Then
            ' The caption names the action the next click performs: "Ascunde" while the panel is
            ' shown, "Arata" while it is hidden.
            tsbtnHideTree.Text = "Ascunde" & vbCrLf & "Structura"
        Else
            tsbtnHideTree.Text = "Arata" & vbCrLf & "Structura"
        End If
        seteazaVizibilitatePanouri()
    End Sub

    Private Sub Handler_tsbtnHideReports_Click()
        AscundeAfiseazaRapoarte(Not tsbtnHideReports.Checked)
    End Sub

    Private Sub AscundeAfiseazaRapoarte(ByVal newValue As Boolean)
        tsbtnHideReports.Checked = newValue
        If newValue Then
            tsbtnHideReports.Text = "Ascunde" & vbCrLf & "Rapoarte"
        Else
            tsbtnHideReports.Text = "Arata" & vbCrLf & "Rapoarte"
        End If
        seteazaVizibilitatePanouri()
        ' The reports grid is refilled after the layout change, whether the panel was shown or
        ' hidden.
        FillGridRapoarte()
    End Sub

    ''' <summary>
    ''' Rebuilds every panel's collapsed state from the four toggle buttons, so calling it after any
    ''' single toggle keeps all panels consistent.
    ''' </summary>
    Private Sub seteazaVizibilitatePanouri()
        SplitContainer1.Panel1Collapsed = Not tsbtnHideTree.Checked
        SplitContainer3.Panel2Collapsed = Not tsbtnHideReports.Checked
        SplitContainer3.Panel1Collapsed = Not tsbtnHideProperties.Checked
        ' This panel collapses only when both properties and reports are hidden, so it stays open
        ' while either one is shown.
        SplitContainer2.Panel2Collapsed = (Not tsbtnHideProperties.Checked) And (Not tsbtnHideReports.Checked)
        SplitContainer5.Panel2Collapsed = Not tsbtnHideCautare.Checked
    End Sub

    Private Sub Handler_tsbtnHideProperties_Click()
        AscundeAfiseazaProprietati(Not tsbtnHideProperties.Checked)
    End Sub
    Private Sub AscundeAfiseazaProprietati(ByVal newValue As Boolean)
        tsbtnHideProperties.Checked = newValue
        If newValue Then
            tsbtnHideProperties.Text = "Ascunde" & vbCrLf & "Proprietati"
        Else
            tsbtnHideProperties.Text = "Arata" & vbCrLf & "Proprietati"
        End If
        seteazaVizibilitatePanouri()
    End Sub
    Private Sub Handler_tsbtnHideCautare_Click()
        AscundeAfiseazaCautare(Not tsbtnHideCautare.Checked)
    End Sub
    Private Sub AscundeAfiseazaCautare(ByVal newValue As Boolean)
        tsbtnHideCautare.Checked = newValue
        If newValue Then
            tsbtnHideCautare.Text = "Ascunde" & vbCrLf & "Cautare"
        Else
            tsbtnHideCautare.Text = "Arata" & vbCrLf & "Cautare"
        End If
        seteazaVizibilitatePanouri()
    End Sub
    Private Sub Handler_tsbAutoSizeColumns_Click()
        Dim tcol As System.Windows.Forms.DataGridViewColumn
        Dim curWidth As Integer
        For Each tcol In dgvInvestitiiStructura.Columns
            ' The column is sized to the width its cells, the header included, need.
            dgvInvestitiiStructura.AutoResizeColumn(tcol.Index, System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells)
            curWidth = tcol.Width
            ' Each column is capped at two thirds of the grid's width. For a 900-pixel grid, a
            ' column that autosizes to 700 is cut to 600, while one at 400 keeps its width.
            If curWidth > CInt(dgvInvestitiiStructura.Width * 2 / 3) Then
                curWidth = dgvInvestitiiStructura.Width * 2 / 3
            End If
            tcol.Width = curWidth
        Next
    End Sub
    Private Sub Handler_tsGrupuriColoane_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Dim tsb As ToolStripButton
        Dim tsi As ToolStripItem
        Dim tI As ToolStripItem
        Dim tColG As DataGridViewColumn
        Dim tColumn As DataGridViewColumn

        ' Only buttons whose names start with one of the two column-group prefixes are handled;
        ' other items on the strip are ignored.
        If e.ClickedItem.Name.StartsWith(_PrefixDenumireButoaneColoane_Standard) Or e.ClickedItem.Name.StartsWith(_PrefixDenumireButoaneColoane_Utilizator) Then
            tsb = e.ClickedItem

            ' Every button is unchecked first, the clicked one included, so the toggle below
            ' always leaves the clicked group checked. The groups act as a radio set, and a click
            ' never deselects one.
            For Each tsi In CType(sender, ToolStrip).Items
                If TypeOf tsi Is ToolStripButton Then
                    CType(tsi, ToolStripButton).Checked = False
                End If
            Next
            tsb.Checked = Not tsb.Checked

            ' Hides the columns of every unchecked group. Each prefixed button's Tag must hold a
            ' List(Of DataGridViewColumn), or the cast fails. Errors from setting Visible are
            ' swallowed so that one column cannot stop the rest.
            For Each tI In CType(sender, ToolStrip).Items
                If tI.Name.StartsWith(_PrefixDenumireButoaneColoane_Standard) Or tI.Name.StartsWith(_PrefixDenumireButoaneColoane_Utilizator) Then
                    If TypeOf tI Is ToolStripButton AndAlso Not CType(tI, ToolStripButton).Checked Then
                        For Each tColG In CType(CType(tI, ToolStripButton).Tag, List(Of DataGridViewColumn))
                            Try
                                tColG.Visible = CType(tI, ToolStripButton).Checked
                            Catch
                            End Try
                        Next
                    End If
                End If
            Next
            ' The clicked group's columns are shown and placed right after the ungrouped ones. The
            ' count of rows with NumeGrup '-' is the first display index, so with 4 such rows the
            ' group's columns get indices 4, 5, 6 and so on, in list order.
            Dim pozitieFaraGrup As Integer = Optim.getIntegerValue(_dtGrupuriColoane.Compute("COUNT(Pozitie)", "NumeGrup='-'"))
            For Each tColumn In CType(tsb.Tag, List(Of DataGridViewColumn))
                Try
                    tColumn.Visible = tsb.Checked
                Catch
                End Try
                tColumn.DisplayIndex = pozitieFaraGrup
                pozitieFaraGrup = pozitieFaraGrup + 1
            Next
            ' The header height is recomputed for the new set of visible columns.
            dgvInvestitiiStructura.AutoResizeColumnHeadersHeight()
        End If
    End Sub
    Private Sub Handler_tsmiParticularizareColoane_Click()
        ' The modal dialog edits _dtGrupuriColoane. The column menu and column visibility are
        ' rebuilt only after it closes and is disposed, so the changes appear once it returns.
        Dim frmConfig As New frmInvestitii_ConfigurareSeturiColoane(_dtGrupuriColoane, _tipFereastra)
        frmConfig.ShowDialog()
        frmConfig.Dispose()
        IncarcaXMLMeniu(True)
        SetVizibilitateColoane()
    End Sub
    Private Sub Handler_tsbRefresh_Click()
        reincarcareNodCurentTree()
    End Sub

    Public Sub reincarcareNodCurentTree()
        ' Needs a selected node that has a row in _dtTree. The code is read before the row is
        ' deleted, because the selected node's data row goes away. The structure is then re-added
        ' from that code and the grid refilled, which reloads the node.
        Dim nodSelectat As Int64 = trvInvestitii.SelectedDataSourceNode.codNod
        CType(_dtTree.FindBycodNod(nodSelectat), DSDate.TreeViewSourceRow).Delete()
        Me.AddStructuraNouaTree(nodSelectat, True)
        Me.FillGridStructura(True)
    End Sub

    Private Sub Handler_tsbExpand_Click()
        ' Expand and collapse differ only in the second argument passed for the selected node.
        ExpandeazaRestrangeNod(trvInvestitii.SelectedDataSourceNode, True, True)
    End Sub
    Private Sub Handler_tsbColapse_Click()
        ExpandeazaRestrangeNod(trvInvestitii.SelectedDataSourceNode, False, True)
    End Sub
    Private Sub Handler_tsbAfiseazaOfertele_Click()
        ' Flips the shared SetariFormatare flag, then rebuilds the grid so the full structure of a
        ' contracted investment is shown or hidden.
        SetariFormatare.AfiseazaStruturaCompletaInvestitieContractata = Not SetariFormatare.AfiseazaStruturaCompletaInvestitieContractata
        FillGridStructura(True)
    End Sub
    Private Sub Handler_tsbMoveUp_Click()
        ' Move up passes Plus_1 and move down passes Minus_1; MutaSusJosGrid applies the increment
        ' to the grid selection.
        MutaSusJosGrid(enum_tipIncrenentare.Plus_1)
    End Sub
    Private Sub Handler_tsbMoveDown_Click()
        MutaSusJosGrid(enum_tipIncrenentare.Minus_1)
    End Sub

End Class
