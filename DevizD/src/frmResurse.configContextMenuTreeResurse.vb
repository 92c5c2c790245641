' Decides, for the node type selected in treeResurse, which context menu items are shown, which
' are enabled and what some of them say. One method asks treeResurse.GetTipNod for the node type
' in block after block, and each block handles one menu item or one caption with its own Select
' Case. Each block puts a type into one of three states: shown and usable, shown greyed out, or
' hidden. Besides the node type, the price-offer item reads
' clsDrepturiAplicatie.drepturiAplicatie.Preturi, paste reads the fields _coduriCopy and
' _tipNodCopy, and the construction-date items compare an identifier from clsFormatareCelulaGrid.
' Option Compare Text makes that identifier comparison ignore case.
Option Compare Text

Imports GarneTo
Imports GarneTo.FormatareControale

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the Visible, Enabled and sometimes Text of every tree context menu item from the
    ''' current node type. It calls treeResurse.GetTipNod again for each block instead of keeping
    ''' the value, so all blocks see the same type only while the selection does not change during
    ''' the call.
    ''' </summary>
    Private Sub configContextMenuTreeResurse(ByRef e As System.ComponentModel.CancelEventArgs)
        'asta este pentru afisarea drepturilor pe preturi.
        Dim drepturi_administrator As Boolean = True
        Dim drepturi_grad1 As Boolean = False

        ' Select Case stops at the first Case that matches, so a node type listed in an earlier
        ' Case of a block never reaches a later Case of the same block.
        Select Case treeResurse.GetTipNod
            ' Types in this Case get a usable tsmiAdaugare item.
            Case TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale, _
                TipNodTree.MatOferta, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaParteneri, _
                TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2, _
                TipNodTree.Utilaje, TipNodTree.UtilajeGrupa, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje, _
                TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri, TipNodTree.Fraht, TipNodTree.FrahtGrupa, TipNodTree.Transport, TipNodTree.TransportGrupa, _
                 TipNodTree.Echipamente, TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri
                tsmiAdaugare.Visible = True
                tsmiAdaugare.Enabled = True
            ' This Case shows the item greyed out instead of hiding it.
            Case TipNodTree.Manopera, TipNodTree.Fraht, TipNodTree.FrahtGrupa
                tsmiAdaugare.Visible = True
                tsmiAdaugare.Enabled = False
            Case Else
                tsmiAdaugare.Visible = False
                tsmiAdaugare.Enabled = False
        End Select
        Select Case treeResurse.GetTipNod
            ' The group-add item exists only for equipment, freight and transport nodes and their
            ' group nodes, and is usable on all of them.
            Case TipNodTree.Utilaje, TipNodTree.UtilajeGrupa, TipNodTree.Fraht, TipNodTree.FrahtGrupa, TipNodTree.Transport, TipNodTree.TransportGrupa
                tsmiAdGrup.Visible = True
                tsmiAdGrup.Enabled = True
            Case Else
                tsmiAdGrup.Visible = False
                tsmiAdGrup.Enabled = False
        End Select
        Select Case treeResurse.GetTipNod
            ' tsmiAdaugareTree is usable on most resource, offer and list nodes, greyed on the
            ' types in the next Case and hidden on everything else.
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale, _
                TipNodTree.MatOferta, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaParteneri, _
                TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2, _
                TipNodTree.UtilajeGrupa, TipNodTree.ListaUtilaje, _
                TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri, TipNodTree.ListeAnexeUtilaje, TipNodTree.TransportGrupa, TipNodTree.FrahtGrupa, _
                TipNodTree.Echipamente, TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri
                tsmiAdaugareTree.Visible = True
                tsmiAdaugareTree.Enabled = True
            Case TipNodTree.Manopera, TipNodTree.Utilaje, TipNodTree.Fraht, TipNodTree.Transport
                tsmiAdaugareTree.Visible = True
                tsmiAdaugareTree.Enabled = False
            Case Else
                tsmiAdaugareTree.Visible = False
                tsmiAdaugareTree.Enabled = False
        End Select

        ' The caption follows the resource family of the node. Case Else leaves Text as it was, so
        ' those types keep the caption from the last time the menu was configured.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Echipamente, TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri
                tsmiAdaugareTree.Text = "Echipament nou"
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale
                tsmiAdaugareTree.Text = "Lista anexa noua"
            Case TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                tsmiAdaugareTree.Text = "Lista anexa utilaje noua"
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.MatOferta, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA
                tsmiAdaugareTree.Text = "Material nou"
            Case TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                tsmiAdaugareTree.Text = "Manopera noua"
            Case TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri, TipNodTree.Utilaje, TipNodTree.UtilajeGrupa
                tsmiAdaugareTree.Text = "Utilaj nou"
            Case TipNodTree.Transport, TipNodTree.TransportGrupa
                tsmiAdaugareTree.Text = "Transport nou"
            Case TipNodTree.Fraht, TipNodTree.FrahtGrupa
                tsmiAdaugareTree.Text = "Fraht nou"
            Case Else
        End Select
        ' With drepturi_administrator True and drepturi_grad1 False, this Case reduces to Visible
        ' = Enabled = Preturi. For example, on a ListaMateriale node with Preturi True the item is
        ' shown and usable, and with Preturi False it is hidden.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListaMateriale, TipNodTree.UtilajeGrupa, TipNodTree.ListaUtilaje
                tsmiAdaugareOferte.Visible = drepturi_administrator And (clsDrepturiAplicatie.drepturiAplicatie.Preturi)
                tsmiAdaugareOferte.Enabled = drepturi_administrator And (clsDrepturiAplicatie.drepturiAplicatie.Preturi)
            ' Here Visible follows Preturi but Enabled is always False, so with Preturi True the
            ' item is shown greyed out.
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListeAnexeUtilaje, TipNodTree.Utilaje
                tsmiAdaugareOferte.Visible = drepturi_administrator And (clsDrepturiAplicatie.drepturiAplicatie.Preturi)
                tsmiAdaugareOferte.Enabled = drepturi_grad1 And (clsDrepturiAplicatie.drepturiAplicatie.Preturi)
            ' Both values come out False whatever Preturi is, so every other node type hides the
            ' offer item.
            Case Else
                tsmiAdaugareOferte.Visible = drepturi_grad1 And (clsDrepturiAplicatie.drepturiAplicatie.Preturi)
                tsmiAdaugareOferte.Enabled = drepturi_grad1 And (clsDrepturiAplicatie.drepturiAplicatie.Preturi)
        End Select
        ' The caption is picked by resource family. Types falling into Case Else keep the previous
        ' caption, which the block above only leaves visible when Preturi is set.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListaMateriale, TipNodTree.ListeAnexeMateriale
                tsmiAdaugareOferte.Text = "Material din oferte de la furnizori"
            Case TipNodTree.ListaUtilaje, TipNodTree.ListeAnexeUtilaje, TipNodTree.Utilaje, TipNodTree.UtilajeGrupa
                tsmiAdaugareOferte.Text = "Utilaj din oferte de la furnizori"
            Case Else
        End Select

        ' Adding an item into a list is usable on a single list node and shown greyed on the
        ' parent node that groups the annex lists.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje
                tsmiAdaugareMaterialNouInListaTree.Visible = True
                tsmiAdaugareMaterialNouInListaTree.Enabled = True
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListeAnexeUtilaje
                tsmiAdaugareMaterialNouInListaTree.Visible = True
                tsmiAdaugareMaterialNouInListaTree.Enabled = False
            Case Else
                tsmiAdaugareMaterialNouInListaTree.Visible = False
                tsmiAdaugareMaterialNouInListaTree.Enabled = False
        End Select
        ' Lists of materials and lists of equipment get different captions. Other types keep the
        ' old text, which does not matter because the block above hides the item for them.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale
                tsmiAdaugareMaterialNouInListaTree.Text = "Material in lista"
            Case TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                tsmiAdaugareMaterialNouInListaTree.Text = "Utilaj in lista"
            Case Else
        End Select

        ' Modifying is only usable on a single list node. The long Case below keeps the item
        ' visible but disabled so the menu layout stays the same across resource types.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje
                tsmiModificareTree.Visible = True
                tsmiModificareTree.Enabled = True
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, _
                TipNodTree.ListeAnexeMateriale, TipNodTree.MatOferta, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaCAEN, _
                TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2, _
                TipNodTree.Utilaje, TipNodTree.ListeAnexeUtilaje, TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, _
                TipNodTree.Fraht, TipNodTree.Transport, TipNodTree.Echipamente, _
                TipNodTree.UtilajeGrupa, TipNodTree.FrahtGrupa, TipNodTree.TransportGrupa, _
                TipNodTree.MatOfertaParteneri, TipNodTree.UtOfertaParteneri, TipNodTree.EchipamenteParteneri
                tsmiModificareTree.Visible = True
                tsmiModificareTree.Enabled = False
            Case Else
                tsmiModificareTree.Visible = False
                tsmiModificareTree.Enabled = False
        End Select

        ' Deleting is usable on single lists and on the two partner-offer node types. The other
        ' listed types show it greyed.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje, TipNodTree.MatOfertaParteneri, TipNodTree.UtOfertaParteneri
                tsmiStergereTree.Visible = True
                tsmiStergereTree.Enabled = True
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListeAnexeMateriale, _
                TipNodTree.MatOferta, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaCAEN, _
                TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2, _
                TipNodTree.Utilaje, TipNodTree.ListeAnexeUtilaje, TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, _
                TipNodTree.Fraht, TipNodTree.Transport, TipNodTree.Echipamente, TipNodTree.UtilajeGrupa, TipNodTree.FrahtGrupa, TipNodTree.TransportGrupa, _
                TipNodTree.EchipamenteParteneri
                tsmiStergereTree.Visible = True
                tsmiStergereTree.Enabled = False
            Case Else
                tsmiStergereTree.Visible = False
                tsmiStergereTree.Enabled = False
        End Select

        ' The offer-consulting item appears only for a material list, and its caption is set here
        ' together with the visibility because no other type shows it.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListaMateriale
                tsmiConsultareOfertaTree.Visible = True
                tsmiConsultareOfertaTree.Enabled = True
                tsmiConsultareOfertaTree.Text = "Adaugare material din oferta"
            Case Else
                tsmiConsultareOfertaTree.Visible = False
                tsmiConsultareOfertaTree.Enabled = False
        End Select

        ' This method never enables tsmiCopyTree. On the listed types it is shown greyed, and on
        ' the others it is hidden.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListeAnexeMateriale, TipNodTree.MatOferta, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaParteneri, _
                TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2, _
                TipNodTree.Utilaje, TipNodTree.UtilajeGrupa, TipNodTree.ListeAnexeUtilaje, TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri, _
                TipNodTree.Fraht, TipNodTree.FrahtGrupa, TipNodTree.Transport, TipNodTree.TransportGrupa, TipNodTree.Echipamente, TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri, TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje
                tsmiCopyTree.Visible = True
                tsmiCopyTree.Enabled = False
            Case Else
                tsmiCopyTree.Visible = False
                tsmiCopyTree.Enabled = False
        End Select

        Select Case treeResurse.GetTipNod
            ' Paste can become usable only on these types, and only if something was copied from a
            ' node of exactly the same type.
            Case TipNodTree.MaterialeCPSA, TipNodTree.ListaMateriale, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaParteneri, TipNodTree.ManoperaCOR2, TipNodTree.UtilajeGrupa, TipNodTree.ListaUtilaje, TipNodTree.UtOfertaParteneri, TipNodTree.FrahtGrupa, TipNodTree.TransportGrupa, TipNodTree.EchipamenteParteneri
                tsmiPaste.Visible = True
                ' OrElse stops at the first true test, so Count is not read when _coduriCopy is
                ' Nothing. For example, with three codes copied from a ListaMateriale node, paste
                ' is enabled on a ListaMateriale node but disabled on a ListaUtilaje node because
                ' _tipNodCopy differs.
                tsmiPaste.Enabled = If(_coduriCopy Is Nothing OrElse _coduriCopy.Count <= 0 OrElse _tipNodCopy <> treeResurse.GetTipNod, False, True)
            ' Types that reach this Case show paste greyed regardless of what was copied.
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListeAnexeMateriale, TipNodTree.MatOferta, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaParteneri, _
                TipNodTree.Manopera, TipNodTree.ManoperaCOR, _
                TipNodTree.Utilaje, TipNodTree.ListeAnexeUtilaje, TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, _
                TipNodTree.Fraht, TipNodTree.Transport, TipNodTree.Echipamente
                tsmiPaste.Visible = True
                tsmiPaste.Enabled = False
            Case Else
                tsmiPaste.Visible = False
                tsmiPaste.Enabled = False
        End Select

        ' tsmiAfisare is either visible and enabled or hidden, and the three display sub-items
        ' below copy its Enabled value.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale, _
                 TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                tsmiAfisare.Visible = True
                tsmiAfisare.Enabled = True
            Case Else
                tsmiAfisare.Visible = False
                tsmiAfisare.Enabled = False
        End Select

        ' This must run after the tsmiAfisare block, because it reads the Enabled value that block
        ' just set.
        tsmiAfisareCAEN.Visible = tsmiAfisare.Enabled
        tsmiAfisareCAEN.Enabled = tsmiAfisare.Enabled
        ' The caption names the code the display uses, which depends on the node family. Case Else
        ' leaves the previous text.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListaMateriale, TipNodTree.ListeAnexeMateriale, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                tsmiAfisareCAEN.Text = "Cod Lista"
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                tsmiAfisareCAEN.Text = "Cod CAEN"
            Case TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                tsmiAfisareCAEN.Text = "Cod COR"
            Case TipNodTree.Utilaje, TipNodTree.UtilajeGrupa
                tsmiAfisareCAEN.Text = "Cod categorie utilaj"
            Case Else
        End Select

        ' The key display option exists only for the three material node types, and even there it
        ' follows tsmiAfisare.Enabled.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                tsmiAfisareCheie.Visible = tsmiAfisare.Enabled
                tsmiAfisareCheie.Enabled = tsmiAfisare.Enabled
            Case Else
                tsmiAfisareCheie.Visible = False
                tsmiAfisareCheie.Enabled = False
        End Select

        ' The name display option is available exactly when the display menu itself is.
        tsmiAfisareDen.Visible = tsmiAfisare.Enabled
        tsmiAfisareDen.Enabled = tsmiAfisare.Enabled

        ' Resource sorting is usable on material and labour nodes, greyed on the offer nodes and
        ' hidden elsewhere.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                tsmiSortareRes.Visible = True
                tsmiSortareRes.Enabled = True
            Case TipNodTree.MatOferta, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaParteneri, TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri
                tsmiSortareRes.Visible = True
                tsmiSortareRes.Enabled = False
            Case Else
                tsmiSortareRes.Visible = False
                tsmiSortareRes.Enabled = False
        End Select

        ' Plain sorting is offered only on list nodes and on the node that groups annex lists.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                tsmiSortare.Visible = True
                tsmiSortare.Enabled = True
            Case Else
                tsmiSortare.Visible = False
                tsmiSortare.Enabled = False
        End Select

        ' Code sorting is usable on materials, labour and the list nodes.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2, TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                tsmiSortareResCAEN.Visible = True
                tsmiSortareResCAEN.Enabled = True
            Case Else
                tsmiSortareResCAEN.Visible = False
                tsmiSortareResCAEN.Enabled = False
        End Select
        ' The caption names the code used for sorting, with the same mapping as the display
        ' caption above. Case Else leaves the old text.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                tsmiSortareResCAEN.Text = "Cod Lista"
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                tsmiSortareResCAEN.Text = "Cod CAEN"
            Case TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                tsmiSortareResCAEN.Text = "Cod COR"
            Case TipNodTree.Utilaje, TipNodTree.UtilajeGrupa
                tsmiSortareResCAEN.Text = "Cod categorie utilaj"
            Case Else
        End Select

        ' Sorting by key is limited to material nodes.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                tsmiSortareResCheie.Visible = True
                tsmiSortareResCheie.Enabled = True
            Case Else
                tsmiSortareResCheie.Visible = False
                tsmiSortareResCheie.Enabled = False
        End Select
        ' Sorting resources by name is offered for material and labour nodes.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                tsmiSortareResDen.Visible = True
                tsmiSortareResDen.Enabled = True
            Case Else
                tsmiSortareResDen.Visible = False
                tsmiSortareResDen.Enabled = False
        End Select

        ' bSortare covers the same four list types as the tsmiSortare block above. It drives both
        ' code and name sorting so the two stay in step.
        Dim bSortare As Boolean
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                bSortare = True
            Case Else
                bSortare = False
        End Select
        tsmiSortareCod.Visible = bSortare
        tsmiSortareCod.Enabled = bSortare
        tsmiSortareDen.Visible = bSortare
        tsmiSortareDen.Enabled = bSortare


        ' Reference price indexing is always hidden, whatever the node type.
        tsmiIndexarePreturiReferintaTree.Visible = False
        tsmiIndexarePreturiReferintaTree.Enabled = False

        ' With only a Case Else, this block hides the terms item for every node type.
        Select Case treeResurse.GetTipNod
            Case Else
                tsmiTermeniTree.Visible = False
                tsmiTermeniTree.Enabled = False
        End Select

        ' The grouping item is likewise hidden for every node type.
        Select Case treeResurse.GetTipNod
            Case Else
                tsmiGrupare.Visible = False
                tsmiGrupare.Enabled = False
        End Select

        ' The usage item also applies to ListaArticole, a type that none of the other blocks in
        ' this method handle.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje, TipNodTree.ListaArticole
                tsmiUtilizareTree.Visible = True
                tsmiUtilizareTree.Enabled = True
            Case Else
                tsmiUtilizareTree.Visible = False
                tsmiUtilizareTree.Enabled = False
        End Select
#Region "Construct data de punere in consstructie"
        'Daca suntem la Materiale furnizori din oferte atunci activeaz e
        Dim sIdhasp As String = FormatareControale.clsFormatareCelulaGrid.GetInstance().getID_HASP(Type.GetType("System.Int64")).ToString
        ' Each branch sets only some of the four construction-date items. For example, the
        ' partner-offer branch does not touch the two ModificaCoduri items, so they keep whatever
        ' state they last had.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.MatOfertaParteneri
                ' The construction-date menu and its price-date option appear only when the
                ' identifier equals this fixed value. Otherwise both are hidden.
                If sIdhasp = "HASP_ID_PLACEHOLDER" Then
                    cmsTree_DataConstruct.Visible = True
                    cmsTree_DataConstruct.Enabled = True
                    cmsTree_DataConstruct_ModificaDataPret.Visible = True
                    cmsTree_DataConstruct_ModificaDataPret.Enabled = True
                Else
                    cmsTree_DataConstruct_ModificaDataPret.Visible = False
                    cmsTree_DataConstruct_ModificaDataPret.Enabled = False
                    cmsTree_DataConstruct.Visible = False
                    cmsTree_DataConstruct.Enabled = False
                End If
            ' For resource and list nodes, a matching identifier shows the two code-modifying
            ' items under the construction-date menu and hides the price-date option, which
            ' belongs to partner offers.
            Case TipNodTree.Materiale, TipNodTree.ListaMateriale, TipNodTree.Manopera, TipNodTree.Utilaje, _
                TipNodTree.Transport, TipNodTree.ListeAnexeMateriale, TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                If sIdhasp = "HASP_ID_PLACEHOLDER" Then
                    cmsTree_DataConstruct.Visible = True
                    cmsTree_DataConstruct.Enabled = True
                    ModificaCoduriSub50MlnToolStripMenuItem.Visible = True
                    ModificaCoduriSub50MlnToolStripMenuItem.Enabled = True
                    ModificaCoduri17MldToolStripMenuItem.Visible = True
                    ModificaCoduri17MldToolStripMenuItem.Enabled = True
                    cmsTree_DataConstruct_ModificaDataPret.Visible = False
                    cmsTree_DataConstruct_ModificaDataPret.Enabled = False
                Else
                    ModificaCoduriSub50MlnToolStripMenuItem.Visible = False
                    ModificaCoduriSub50MlnToolStripMenuItem.Enabled = False
                    ModificaCoduri17MldToolStripMenuItem.Visible = False
                    ModificaCoduri17MldToolStripMenuItem.Enabled = False
                    cmsTree_DataConstruct.Visible = False
                    cmsTree_DataConstruct.Enabled = False
                End If
            ' Every other node type hides the construction-date menu and the price-date option.
            Case Else
                cmsTree_DataConstruct_ModificaDataPret.Visible = False
                cmsTree_DataConstruct_ModificaDataPret.Enabled = False
                cmsTree_DataConstruct.Visible = False
                cmsTree_DataConstruct.Enabled = False
        End Select
#End Region
    End Sub

End Class
