' Configures the two context menus of the resource screen, one for the resource grid and one for
' the price grid, each time one is about to open. Both methods read the node type selected in
' treeResurse once and then set Visible, Enabled and sometimes Text on each menu item. These
' values come from that type, from whether dgvResurse or dgvPreturi has a current row or any rows,
' and from the Preturi application right. The resource-grid method also reads the form fields
' _coduriCopy and _tipNodCopy to decide whether paste is available, and checks a HASP key for one
' item.
Option Compare Text

Imports GarneTo.DataSourceComponents
Imports DevizD.frmResurse.TipNodTree
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale


Partial Public Class frmResurse
  Inherits System.Windows.Forms.Form

#Region "Variabile locale"
#End Region

#Region "Metode Context Menu Grid-uri Resurse"
#Region "configContextMenuGridResurse"
  ''' <summary>
  ''' Receives the caller's CancelEventArgs by reference, so setting Cancel here reaches the
  ''' caller's event. Items are configured one With block at a time, and no block depends on the
  ''' result of another.
  ''' </summary>
  Private Sub configContextMenuGridResurse(ByRef e As System.ComponentModel.CancelEventArgs)
    Dim vizibil As Boolean = True
    Dim vizibilitate As Boolean = False
    ' The node type is read once and used by every Select below, so all items agree on the same
    ' tree selection.
    Dim tip As TipNodTree = treeResurse.GetTipNod

    With tsmiAdaugareGrid
      Select Case tip
        Case ListaArticole, ListeAnexeArticole
          ' For article nodes this asks the caller to cancel the menu, but execution continues and
          ' the remaining items are still configured.
          e.Cancel = True
      End Select
    End With

    With tsmiAdaugareGridRes
      Select Case tip
        ' Only these node types offer adding a resource. The Text chosen below is set separately,
        ' and some of those Text cases, such as ListaUtilaje, fall outside this visible set.
        Case EchipamenteJudet, EchipamenteParteneri, ListaMateriale, MaterialeCAEN, MaterialeCPSA, MatOfertaCAEN, MatOfertaCPSA, MatOfertaParteneri, UtOfertaJudet, UtOfertaParteneri, ManoperaCOR, ManoperaCOR2, TransportGrupa, FrahtGrupa, UtilajeGrupa
          .Visible = True
        Case Else
          .Visible = False
      End Select

      Select Case tip
        Case EchipamenteJudet, EchipamenteParteneri
          .Text = "Adaugare echipament"
        Case ListaMateriale, ListaUtilaje
          If Not IsNothing(dgvResurse.CurrentRow) Then
            ' The Tip cell is converted to the enum. Any value not listed below, Transport for
            ' example, leaves the Text from the previous opening.
            Dim tipRes As enum_TipResursaSelectat = dgvResurse.CurrentRow.Cells("Tip").Value
            Select Case tipRes
              Case enum_TipResursaSelectat.Material
                .Text = "Material in lista"
              Case enum_TipResursaSelectat.Manopera
                .Text = "Manopera in lista"
              Case enum_TipResursaSelectat.Utilaj
                .Text = "Utilaj in lista"
              Case enum_TipResursaSelectat.Fraht
                .Text = "Fraht in lista"
            End Select
          Else
            ' With no current row the resource kind cannot be read, so a generic label is used.
            .Text = "Resursa in lista"
          End If
        Case MaterialeCAEN, MaterialeCPSA, MatOfertaCAEN, MatOfertaCPSA, MatOfertaParteneri
          .Text = "Material nou"
        Case UtOfertaJudet, UtOfertaParteneri, UtilajeGrupa
          .Text = "Utilaj nou"
        Case ManoperaCOR, ManoperaCOR2
          .Text = "Manopera noua"
        Case TransportGrupa
          .Text = "Transport nou"
        Case FrahtGrupa
          .Text = "Fraht nou"
      End Select
    End With

    With tsmiAdaugareOferteGridRes
      Select Case tip
        ' Visibility is the Preturi right ANDed with True for these four types and with False for
        ' every other type, so other types never show this item.
        Case ListaMateriale, ListaUtilaje, MaterialeCAEN, UtilajeGrupa
          .Visible = vizibil And clsDrepturiAplicatie.drepturiAplicatie.Preturi
        Case Else
          .Visible = vizibilitate And clsDrepturiAplicatie.drepturiAplicatie.Preturi
      End Select
      Select Case tip
        Case ListaMateriale : .Text = "Materiale din oferte de la furnizori" 'L'am pus pentru cazul in care materialele sunt in lista, de exemplu
        'in analiza stocului tehnologic
        Case ListaUtilaje : .Text = "Utilaje din oferte de la furnizori"
        Case MaterialeCAEN : .Text = "Materiale din oferte de la furnizori"
        Case UtilajeGrupa : .Text = "Utilaje din oferte de la furnizori"
      End Select
    End With

    With tsmiAddPretGridRes
      ' Price addition needs at least one resource row. With zero rows the item is both hidden and
      ' disabled.
      If dgvResurse.Rows.Count() = 0 Then
        .Visible = False
        .Enabled = False
      Else
        .Visible = True
        .Enabled = True
      End If
    End With

    With tsmiAddOfertaFavGridRes
      ' Only material and equipment nodes offer the favourite offer, and only when the grid has
      ' rows. Otherwise the item is hidden and disabled.
      Select Case tip
        Case MaterialeCAEN, MaterialeCPSA, ListaMateriale, ListeAnexeMateriale, _
             Utilaje, UtilajeGrupa, ListaUtilaje, ListeAnexeUtilaje
          'nu trebuie sa fie rows goale
          If dgvResurse.Rows.Count > 0 Then
            .Visible = True
            .Enabled = True
          Else
            .Visible = False
            .Enabled = False
          End If
        Case Else
          .Visible = False
          .Enabled = False
      End Select
    End With

    With tsmiAdaugareMaterialNouInListaGridRes
      Select Case tip
        Case Else
          ' The Select has only a Case Else, so this item is hidden for every node type.
          .Visible = False
      End Select
    End With

    With tsmiAdaugareUtilajGridRes
      Select Case tip
        Case ListaUtilaje
          .Visible = True
        Case Else
          .Visible = False
      End Select
    End With

    With tsmiModificareGridRes
      .Visible = True
      ' Modify and delete are always shown but need a selected resource row to be usable.
      .Enabled = Not IsNothing(dgvResurse.CurrentRow)
    End With

    With tsmiStergereGridRes
      .Visible = True
      .Enabled = Not IsNothing(dgvResurse.CurrentRow)
    End With

    With tsmiConsultareOfertaGridRes
      Select Case tip
        Case MaterialeCAEN, UtilajeGrupa
          .Visible = True
          .Enabled = True
        Case Else
          .Visible = False
          .Enabled = False
      End Select
      ' The label follows the same two types that make the item visible. The Else text applies
      ' while the item is hidden.
      Select Case tip
        Case MaterialeCAEN : .Text = "Adaugare material din oferta"
        Case UtilajeGrupa : .Text = "Adaugare utilaj din oferta"
        Case Else : .Text = "Adaugare resursa din oferta"
      End Select
    End With

    With tsmiIndexarePreturiReferintaGridRes
      .Visible = False
      .Enabled = False
    End With

    With tsmiReincadrareMateriale
      Select Case tip
        ' Reclassification is offered only for material nodes and needs a current row.
        Case Materiale, MaterialeCAEN, MaterialeCPSA
          .Visible = True
          .Enabled = Not IsNothing(dgvResurse.CurrentRow)
        Case Else
          .Visible = False
          .Enabled = False
      End Select
    End With

    With tsmiCopyMat
      Select Case tip
        Case EchipamenteParteneri, ListaMateriale, ListaUtilaje, MaterialeCAEN, MaterialeCPSA, _
             MatOfertaCPSA, MatOfertaParteneri, UtOfertaParteneri, _
             ManoperaCOR, ManoperaCOR2, TransportGrupa, _
             Utilaje, UtilajeGrupa, FrahtGrupa
          .Visible = True
          .Enabled = True
        ' For these types copy is shown but greyed out. Utilaje can be copied here, but it is
        ' absent from the cut list below.
        Case MatOfertaCAEN, UtOfertaJudet, EchipamenteJudet
          .Visible = True
          .Enabled = False
        Case Else
          .Visible = False
          .Enabled = False
      End Select
    End With

    With tsmiCut 'trebuie intotdeauna verificat ca nu se schimba judetul atunci cand se face paste intr-un grid
      Select Case tip
        ' This is the same list as copy minus Utilaje, with the same three types shown disabled.
        Case EchipamenteParteneri, ListaMateriale, ListaUtilaje, MaterialeCAEN, MaterialeCPSA, _
             MatOfertaCPSA, MatOfertaParteneri, UtOfertaParteneri, _
             ManoperaCOR, ManoperaCOR2, TransportGrupa, _
             UtilajeGrupa, FrahtGrupa
          .Visible = True
          .Enabled = True
        Case MatOfertaCAEN, UtOfertaJudet, EchipamenteJudet
          .Visible = True
          .Enabled = False
        Case Else
          .Visible = False
          .Enabled = False
      End Select
    End With

    With PasteToolStripMenuItem 'trebuie intotdeauna verificat ca nu se schimba judetul atunci cand se face paste intr-un grid
      Select Case tip
        Case EchipamenteParteneri, ListaMateriale, ListaUtilaje, MaterialeCAEN, MaterialeCPSA, _
             MatOfertaCAEN, MatOfertaCPSA, _
             MatOfertaParteneri, UtOfertaJudet, UtOfertaParteneri, ManoperaCOR, ManoperaCOR2, _
             TransportGrupa, UtilajeGrupa, FrahtGrupa
          .Visible = True
          ' Paste is enabled only when codes were copied and they came from the same node type.
          ' For example, codes copied under MaterialeCAEN give False when the current node is
          ' MaterialeCPSA.
          .Enabled = _coduriCopy IsNot Nothing AndAlso _coduriCopy.Count > 0 AndAlso _tipNodCopy = tip
        Case Else
          .Visible = False
          .Enabled = False
      End Select
    End With

    With tsmiSpecificatiiGridRes
      Select Case tip
        Case MatOferta, MatOfertaCAEN, MatOfertaCPSA, MatOfertaParteneri, _
             UtOferta, UtOfertaJudet, UtOfertaParteneri
          .Visible = True
          ' Shown for offer nodes but always disabled, whatever the selection.
          .Enabled = False
        Case Else
          .Visible = False
          .Enabled = False
      End Select
    End With

    With tsmiSetareDataExpirareOferte
      Select Case tip
        Case MatOferta, MatOfertaCAEN, MatOfertaCPSA, MatOfertaParteneri
          Dim caracteristicaHasp As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
          ' Without a HASP key present the item is hidden and disabled, whatever the node or row.
          If caracteristicaHasp._HASPprezent Then
            Dim idHasp As String = caracteristicaHasp.getID_HASP(Type.GetType("System.Int64")).ToString
            ' The key ID is read as Int64 and compared as text against two fixed values. For these
            ' IDs the item depends only on having a current row.
            Select Case idHasp
              Case "934504003", "2020221449"
                .Visible = Not IsNothing(dgvResurse.CurrentRow)
                .Enabled = Not IsNothing(dgvResurse.CurrentRow)
              Case Else
                ' For any other key ID the item is available only when this Utilizatori check
                ' returns True. Otherwise it is hidden.
                If Utilizatori.eCalculatorulLuiMelrerix() Then
                  .Visible = Not IsNothing(dgvResurse.CurrentRow)
                  .Enabled = Not IsNothing(dgvResurse.CurrentRow)
                Else
                  .Visible = False
                  .Enabled = False
                End If
            End Select
          Else
            .Visible = False
            .Enabled = False
          End If
        Case Else
          .Visible = False
          .Enabled = False
      End Select
    End With

    With tsmiUtilizareGrid
      Select Case tip
        Case Materiale, MaterialeCAEN, MaterialeCPSA, _
             Manopera, ManoperaCOR, ManoperaCOR2, _
             Utilaje, UtilajeGrupa, _
             Transport, TransportGrupa, _
             ListaMateriale, ListaUtilaje
          .Visible = True
          ' The usage item is listed for material, labour, equipment, transport and list nodes,
          ' and needs a selected resource row.
          .Enabled = Not IsNothing(dgvResurse.CurrentRow)
        Case Else
          .Visible = False
          .Enabled = False
      End Select
    End With
  End Sub
#End Region

#End Region

#Region "Metode Context Menu Grid-uri Preturi"
#Region "configContextMenuGridPreturi"
  ''' <summary>
  ''' Builds the price-grid menu from the same tree node type. Most visibility here depends on
  ''' dgvResurse.CurrentRow, the selected resource, and not on the price grid. Only modify looks at
  ''' dgvPreturi.
  ''' </summary>
  Private Sub configContextMenuGridPreturi(ByRef e As System.ComponentModel.CancelEventArgs)
    Dim tip As TipNodTree = treeResurse.GetTipNod

    With tsmiAdaugareGridPreturi 'e vizibila numai daca avem resursa cu care sa operam, pret nou
      Select Case tip
        Case EchipamenteJudet, EchipamenteParteneri
          .Visible = True
          .Text = "Adaugare pret echipament"
        Case ListaMateriale, ListaUtilaje
          If Not IsNothing(dgvResurse.CurrentRow) Then
            ' The Tip cell is converted to Integer and compared with the enum values. Unlisted
            ' kinds get the generic label.
            Select Case CType(dgvResurse.CurrentRow.Cells("Tip").Value, Integer)
              Case enum_TipResursaSelectat.Material
                .Text = "Adaugare pret material"
              Case enum_TipResursaSelectat.Manopera
                .Text = "Adaugare pret manopera"
              Case enum_TipResursaSelectat.Utilaj
                .Text = "Adaugare pret utilaj"
              Case enum_TipResursaSelectat.Transport
                .Text = "Adaugare pret transport"
              Case Else
                .Text = "Adaugare pret"
            End Select
          Else
            .Text = "Adaugare pret"
          End If
          ' The label is computed even without a current row, but the item is then hidden.
          .Visible = Not IsNothing(dgvResurse.CurrentRow)
        Case MaterialeCAEN, MaterialeCPSA, MatOfertaCAEN, MatOfertaCPSA, MatOfertaParteneri, _
             UtOfertaJudet, UtOfertaParteneri, ManoperaCOR, ManoperaCOR2, _
             TransportGrupa, FrahtGrupa, UtilajeGrupa
          .Visible = Not IsNothing(dgvResurse.CurrentRow)
          .Text = "Pret nou"
        Case Else
          .Visible = False
      End Select
    End With

    With tsmiAddOfertaGridPret
      Select Case tip
        Case MaterialeCAEN, MaterialeCPSA, ListaMateriale, ListaUtilaje, UtilajeGrupa
          ' The offer item is shown for these types only while a resource row is selected.
          .Visible = Not IsNothing(dgvResurse.CurrentRow)
        Case Else
          .Visible = False
      End Select
    End With

    With tsmiModificareGridPreturi
      Select Case tip
        Case Utilaje, UtilajeGrupa, ListeAnexeUtilaje, ListaUtilaje
          ' For equipment nodes a price row is editable only when its codPretUtilaj converts to a
          ' nonzero Long. A value of 0 gives False, while any nonzero code enables it.
          .Enabled = Not IsNothing(dgvPreturi.CurrentRow) AndAlso Optim.getLongValue(dgvPreturi.CurrentRow.Cells("codPretUtilaj").Value) <> 0
        Case Else
          .Enabled = Not IsNothing(dgvPreturi.CurrentRow)
      End Select
    End With

    With tsmiConsultaOfertaGridPreturi
      Select Case tip
        Case MaterialeCPSA, MatOfertaCPSA, MatOfertaParteneri
          ' Consulting an offer is limited to CPSA and partner offer types, with a resource row
          ' selected.
          .Visible = Not IsNothing(dgvResurse.CurrentRow)
        Case Else
          .Visible = False
      End Select
    End With

    With tsmiIndexarePreturiReferintaGridPreturi
      ' Reference-price indexing is hidden and disabled for every node type.
      .Visible = False
      .Enabled = False
    End With

    With tsmiRaportGridPreturi
      Select Case tip
        Case ListaMateriale, ListaUtilaje
          ' List nodes need a selected resource for the report, while CAEN and CPSA nodes always
          ' show it.
          .Visible = Not IsNothing(dgvResurse.CurrentRow)
        Case MaterialeCAEN, MaterialeCPSA
          .Visible = True
        Case Else
          .Visible = False
      End Select
    End With

    With tsmiStergereGridPreturi
      Select Case tip
        ' Price deletion is shown only for equipment offer nodes. Its Enabled state is not changed
        ' here.
        Case UtOfertaJudet, UtOfertaParteneri
          .Visible = True
        Case Else
          .Visible = False
      End Select
    End With

    With tsmiSpecificatiiGridPret
      Select Case tip
        Case MatOferta, MatOfertaCAEN, MatOfertaCPSA, MatOfertaParteneri, _
             UtOferta, UtOfertaJudet, UtOfertaParteneri
          .Visible = True
          ' As in the resource grid, specifications are shown for offer nodes but kept disabled.
          .Enabled = False
        Case Else
          .Visible = False
          .Enabled = False
      End Select
    End With
  End Sub
#End Region
#End Region
End Class
