' Handlers in this part of the report-options form copy values typed into the detail editors back
' into the prototype option table _dtOptiuniPrototip and into the Link_OptiuniRaportare_Structura
' rows of DsRapoarte1. Each editor handler starts from the row under dgvPrototip's current row. It
' writes either that single per-file row or, for a group row with codFisier -1, every per-file row
' of the same group and option. It then signals that Apply can be enabled and rebuilds the
' prototype grid. The rest handles the dialog buttons, header-element visibility and the preview
' lookups, and loads or saves options through a tree picker that returns a structure code.
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports DevizD.frmTreeCuCheck

Partial Public Class frmOptiuniRaportareNew
  Inherits System.Windows.Forms.Form

  Private Sub txtValoareNumerica_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtValoareNumerica.Validating
    ' The current grid row is taken as the edited option; this assumes dgvPrototip has a current
    ' row bound to a DataRowView.
    Dim selectedRow As DataRow = DirectCast(DirectCast(dgvPrototip.CurrentRow.DataBoundItem, DataRowView).Row, DataRow)
    Dim valida As Boolean = False
    ' A TipOptiune of 1 marks a numeric option on the row itself; a TipOptiuneRelationat of 1 is
    ' checked only when the row's own type is not 1.
    If CInt(selectedRow("TipOptiune")) = 1 Then
      Select Case Validare.isDecimal(txtValoareNumerica.Text.ToString)
        Case Validare.RaspunsNumeric.Corect
          valida = True
        Case Validare.RaspunsNumeric.Necorect
          MessageBox.Show("Introduceti un numar zecimal in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
          ' Cancelling the validation keeps focus in the text box, so nothing is written until a
          ' valid decimal is entered.
          e.Cancel = True
        Case Else
          MessageBox.Show("Introduceti un numar zecimal in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
          e.Cancel = True
      End Select
      If valida Then
        ' With codFisier -1 the selected row is a group row. For codGrupa 3 and codOptiune 12 the
        ' filter is "codGrupa=3 AND codOptiune=12 AND codFisier<>-1", so every per-file row gets
        ' the value but the group row itself is not written.
        If CInt(selectedRow("codOptiune")) > -1 AndAlso CInt(selectedRow("codFisier")) = -1 Then
          Dim valoare = txtValoareNumerica.Text
          For Each rowFiisier As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CLng(selectedRow("codGrupa")) & " AND codOptiune=" & CLng(selectedRow("codOptiune")) & " AND codFisier<>-1")
            rowFiisier.Item("Valoare") = valoare
            ' The link row is looked up by option, current structure and file; when no such row
            ' exists the loop silently skips it.
            Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiune")), _codStructura, CLng(rowFiisier.Item("codFisier")))
            If Not (IsNothing(rowValoare)) Then
              rowValoare.Item("Valoare") = valoare
            End If
          Next
        ElseIf CInt(selectedRow("codOptiune")) > -1 AndAlso CInt(selectedRow("codFisier")) > -1 Then
          Dim valoare = txtValoareNumerica.Text
          selectedRow("Valoare") = valoare
          Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiune")), _codStructura, CLng(selectedRow("codFisier")))
          If Not (IsNothing(rowValoare)) Then
            rowValoare.Item("Valoare") = valoare
          End If
        End If
        RaiseEvent activareBtnApply()
        ' Unlike the Leave handlers, the grid is rebuilt synchronously here, inside the Validating
        ' event.
        buildGridPrototip()
      End If
    ElseIf CInt(selectedRow("TipOptiuneRelationat")) = 1 Then
      Select Case Validare.isDecimal(txtValoareNumerica.Text.ToString)
        Case Validare.RaspunsNumeric.Corect
          valida = True
        Case Validare.RaspunsNumeric.Necorect
          MessageBox.Show("Introduceti un numar zecimal in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
          e.Cancel = True
        Case Else
          MessageBox.Show("Introduceti un numar zecimal in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
          e.Cancel = True
      End Select
      If valida Then
        ' Same propagation as above, keyed on the related option code instead of the row's own
        ' option code.
        If CInt(selectedRow("codOptiuneRelationat")) > -1 AndAlso CInt(selectedRow("codFisier")) = -1 Then
          Dim valoare = txtValoareNumerica.Text
          For Each rowFiisier As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CLng(selectedRow("codGrupa")) & " AND codOptiuneRelationat=" & CLng(selectedRow("codOptiuneRelationat")) & " AND codFisier<>-1")
            rowFiisier.Item("Valoare") = valoare
            Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiuneRelationat")), _codStructura, CLng(rowFiisier.Item("codFisier")))
            If Not (IsNothing(rowValoare)) Then
              rowValoare.Item("Valoare") = valoare
            End If
          Next
        ElseIf CInt(selectedRow("codOptiuneRelationat")) > -1 AndAlso CInt(selectedRow("codFisier")) > -1 Then
          Dim valoare = txtValoareNumerica.Text
          selectedRow("Valoare") = valoare
          Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiuneRelationat")), _codStructura, CLng(selectedRow("codFisier")))
          If Not (IsNothing(rowValoare)) Then
            rowValoare.Item("Valoare") = valoare
          End If
        End If
        RaiseEvent activareBtnApply()
        buildGridPrototip()
      End If
    End If
  End Sub

  Private Sub txtValoareText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValoareText.Leave
    Dim selectedRow As DataRow = DirectCast(DirectCast(dgvPrototip.CurrentRow.DataBoundItem, DataRowView).Row, DataRow)
    Dim modificat As Boolean = False
    ' Text options have type 2. modificat is set as soon as the type matches, even if the
    ' option-code checks below write nothing.
    If CInt(selectedRow("TipOptiune")) = 2 Then
      modificat = True
      If CInt(selectedRow("codOptiune")) > -1 AndAlso CInt(selectedRow("codFisier")) = -1 Then
        Dim valoare = txtValoareText.Text
        For Each rowFiisier As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CLng(selectedRow("codGrupa")) & " AND codOptiune=" & CLng(selectedRow("codOptiune")) & " AND codFisier<>-1")
          rowFiisier.Item("Valoare") = valoare
          Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiune")), _codStructura, CLng(rowFiisier.Item("codFisier")))
          If Not (IsNothing(rowValoare)) Then
            rowValoare.Item("Valoare") = valoare
          End If
        Next
      ElseIf CInt(selectedRow("codOptiune")) > -1 AndAlso CInt(selectedRow("codFisier")) > -1 Then
        Dim valoare = txtValoareText.Text
        selectedRow("Valoare") = valoare
        Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiune")), _codStructura, CLng(selectedRow("codFisier")))
        If Not (IsNothing(rowValoare)) Then
          rowValoare.Item("Valoare") = valoare
        End If
        ' Only the single-file branch marks the row visible; the group-wide branch leaves Vizibil
        ' unchanged on the per-file rows.
        selectedRow("Vizibil") = True
      End If
    ElseIf CInt(selectedRow("TipOptiuneRelationat")) = 2 Then
      modificat = True
      If CInt(selectedRow("codOptiuneRelationat")) > -1 AndAlso CInt(selectedRow("codFisier")) = -1 Then
        Dim valoare = txtValoareText.Text
        For Each rowFiisier As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CLng(selectedRow("codGrupa")) & " AND codOptiuneRelationat=" & CLng(selectedRow("codOptiuneRelationat")) & " AND codFisier<>-1")
          ' For related options the prototype stores the text in ValoareRelationat, while the link
          ' row still receives it in Valoare.
          rowFiisier.Item("ValoareRelationat") = valoare
          Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiuneRelationat")), _codStructura, CLng(rowFiisier.Item("codFisier")))
          If Not (IsNothing(rowValoare)) Then
            rowValoare.Item("Valoare") = valoare
          End If
        Next
      ElseIf CInt(selectedRow("codOptiuneRelationat")) > -1 AndAlso CInt(selectedRow("codFisier")) > -1 Then
        Dim valoare = txtValoareText.Text
        selectedRow("ValoareRelationat") = valoare
        Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiuneRelationat")), _codStructura, CLng(selectedRow("codFisier")))
        If Not (IsNothing(rowValoare)) Then
          rowValoare.Item("Valoare") = valoare
        End If
        selectedRow("Vizibil") = True
      End If
    End If

    If modificat Then
      RaiseEvent activareBtnApply()
      ' BeginInvoke queues the rebuild on the UI thread, so it runs after this Leave handler has
      ' returned rather than while focus is still moving.
      Dim invoker As New setBuildGridPrototip(AddressOf buildGridPrototip)
      'Get your form's Windows Forms thread and Invoke the delegate! 
      dgvPrototip.BeginInvoke(invoker)
    End If
  End Sub

  Private Sub rtbEditIncheiere_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbEditIncheiere.Leave
    ' Leaving the closing-text editor hands all saving to okEditareText_Semanturi.
    okEditareText_Semanturi()
  End Sub

  Private Sub rtbTextSiImagine_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTextSiImagine.Leave
    Dim selectedRow As DataRow = DirectCast(DirectCast(dgvPrototip.CurrentRow.DataBoundItem, DataRowView).Row, DataRow)
    Dim modificat As Boolean = False
    ' Type 9 options take their value from the rich text box's plain Text, so any formatting is
    ' not stored. Otherwise the flow matches the text handler above.
    If CInt(selectedRow("TipOptiune")) = 9 Then
      modificat = True
      If CInt(selectedRow("codOptiune")) > -1 AndAlso CInt(selectedRow("codFisier")) = -1 Then
        Dim valoare = rtbTextSiImagine.Text
        For Each rowFiisier As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CLng(selectedRow("codGrupa")) & " AND codOptiune=" & CLng(selectedRow("codOptiune")) & " AND codFisier<>-1")
          rowFiisier.Item("Valoare") = valoare
          Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiune")), _codStructura, CLng(rowFiisier.Item("codFisier")))
          If Not (IsNothing(rowValoare)) Then
            rowValoare.Item("Valoare") = valoare
          End If
        Next
      ElseIf CInt(selectedRow("codOptiune")) > -1 AndAlso CInt(selectedRow("codFisier")) > -1 Then
        Dim valoare = rtbTextSiImagine.Text
        selectedRow("Valoare") = valoare
        Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiune")), _codStructura, CLng(selectedRow("codFisier")))
        If Not (IsNothing(rowValoare)) Then
          rowValoare.Item("Valoare") = valoare
        End If
        ' As with text options, only the single-file row is made visible.
        selectedRow("Vizibil") = True
      End If
    ElseIf CInt(selectedRow("TipOptiuneRelationat")) = 9 Then
      modificat = True
      If CInt(selectedRow("codOptiuneRelationat")) > -1 AndAlso CInt(selectedRow("codFisier")) = -1 Then
        Dim valoare = rtbTextSiImagine.Text
        For Each rowFiisier As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CLng(selectedRow("codGrupa")) & " AND codOptiuneRelationat=" & CLng(selectedRow("codOptiuneRelationat")) & " AND codFisier<>-1")
          rowFiisier.Item("ValoareRelationat") = valoare
          Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiuneRelationat")), _codStructura, CLng(rowFiisier.Item("codFisier")))
          If Not (IsNothing(rowValoare)) Then
            rowValoare.Item("Valoare") = valoare
          End If
        Next
      ElseIf CInt(selectedRow("codOptiuneRelationat")) > -1 AndAlso CInt(selectedRow("codFisier")) > -1 Then
        Dim valoare = rtbTextSiImagine.Text
        selectedRow("ValoareRelationat") = valoare
        Dim rowValoare = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(selectedRow("codOptiuneRelationat")), _codStructura, CLng(selectedRow("codFisier")))
        If Not (IsNothing(rowValoare)) Then
          rowValoare.Item("Valoare") = valoare
        End If
        selectedRow("Vizibil") = True
      End If
    End If
    If modificat Then
      RaiseEvent activareBtnApply()
      ' The rebuild is deferred through BeginInvoke for the same reason as in the text handler.
      Dim invoker As New setBuildGridPrototip(AddressOf buildGridPrototip)
      'Get your form's Windows Forms thread and Invoke the delegate! 
      dgvPrototip.BeginInvoke(invoker)
    End If
  End Sub

  Private Sub btnCloseDetalii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseDetalii.Click
    panDetalii.Visible = False
  End Sub

  Private Sub dgvOptiuniAntet_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOptiuniAntet.CellContentClick
    ' Only clicks in the dgcolVizibil column act; clicks in other columns are ignored.
    If Not (IsNothing(e)) AndAlso e.ColumnIndex = dgvOptiuniAntet.Columns("dgcolVizibil").Index Then
      Dim selectedRow As DataRow = DirectCast(DirectCast(dgvOptiuniAntet.Rows.Item(e.RowIndex).DataBoundItem, DataRowView).Row, DataRow)
      ' -1 is passed as the fallback, so a header element with no visibility option code cannot be
      ' toggled.
      Dim codOptiuneVizibilitate = getLongValue(selectedRow("codOptiuneVizibilitateElement"), -1)
      If codOptiuneVizibilitate <> -1 Then
        Dim vizibil = getBoolValue(selectedRow("Vizibil"))
        ' Each click flips the flag on the bound row; the change is written out when the grid is
        ' left.
        selectedRow("Vizibil") = Not (vizibil)
      End If
    End If
  End Sub

  Private Sub dgvOptiuniAntet_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvOptiuniAntet.Leave
    ' Header visibility changes are persisted by salvareElementeAntet when focus leaves the header
    ' grid.
    salvareElementeAntet()
  End Sub

  Private Sub btnCloseOptiuniAntet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseOptiuniAntet.Click
    ' This closes the same panDetalii panel as btnCloseDetalii.
    panDetalii.Visible = False
  End Sub

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' Options are saved before the dialog result is set, so the form closes with OK only after
    ' saveOptiuni returns.
    saveOptiuni()
    DialogResult = Windows.Forms.DialogResult.OK
    Close()
  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    DialogResult = Windows.Forms.DialogResult.Cancel
    Close()
  End Sub

  Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' Apply saves through the same routine as OK but keeps the form open.
    saveOptiuni()
  End Sub

  Private Function getCodProiectPreview() As Long
    ' The collection type of the current structure decides which sample project is used for the
    ' preview.
    Dim tipColectie As enum_tipuriColectii = CInt(GarneTo.Utilitare.utilDB.executeScalar("SELECT TipColectie FROM Structura WHERE codStructura=" & _codStructura))
    Dim codProiectJoc As Long

    Select Case tipColectie
      Case enum_tipuriColectii.TehnologieSablon
        ' The sample project is the level-100 structure with the fixed parent code -777 and the
        ' name 'Casa exemplu', searched within the matching collection type. getLongValue converts
        ' whatever executeScalar returns, including when no row is found.
        codProiectJoc = getLongValue(executeScalar("SELECT codStructura FROM Structura WHERE TipColectie=" & CInt(enum_tipuriColectii.TehnologieSablon) & " AND Nivel= " & 100 & " AND codParinte=-777 AND Denumire='Casa exemplu'"))
      Case Else
        codProiectJoc = getLongValue(executeScalar("SELECT codStructura FROM Structura WHERE TipColectie=" & CInt(enum_tipuriColectii.Capitol) & " AND Nivel= " & 100 & " AND codParinte=-777 AND Denumire='Casa exemplu'"))
    End Select
    Return codProiectJoc
  End Function

  Private Function getCodDevizPreview(ByVal codProiect As Long) As Long
    ' The join walks two levels down: SO rows are children of the project and SD rows are their
    ' children. For project 5 with child 8 whose children are 20 and 21, the result is 20.
    Dim sql As String = "SELECT MIN(SD.codStructura) As codStructura FROM Structura SD INNER JOIN Structura SO ON SD.codParinte=SO.codStructura WHERE SO.codParinte=" & codProiect.ToString
    Return getLongValue(executeScalar(sql))
  End Function

  Public Sub IncarcaOptiuni()
    ' The picker is limited to level-100 nodes, so only whole investments can be chosen as the
    ' source of options.
    Dim frmTreeCuCheck As New frmTreeCuCheck(enum_SursaTree.Investitii, False)
    frmTreeCuCheck._TipFereastraInvestitii = _tipFereastra
    frmTreeCuCheck._nivelMaximSelectie = 100
    frmTreeCuCheck._nivelPermisSelectie = 100
    frmTreeCuCheck.chkCuResurse.Visible = False
    frmTreeCuCheck.Text = "Investitii si Sabloane"
    frmTreeCuCheck.Label1.Text = "Alegeti investitia din care se doreste preluarea optiunilor de raportare"
    If frmTreeCuCheck.ShowDialog = Windows.Forms.DialogResult.OK Then
      Dim codStructura As Long
      ' The selected node's codNod is the structure whose options are loaded; cancelling the
      ' picker changes nothing.
      codStructura = DirectCast(frmTreeCuCheck.trvInvestitii, dataSourceTreeView).SelectedDataSourceNode.codNod
      incarcaOptiuniDinStructura(codStructura)
      ' Loading from another structure changes the pending options, so Apply is signalled
      ' afterwards.
      RaiseEvent activareBtnApply()
    End If
  End Sub

  Public Sub SalvareOptiuni()
    ' This picker uses the InvestitiiSabloane source and the same level-100 limit, but chooses the
    ' template the current options are written into.
    Dim frmTreeCuCheck As New frmTreeCuCheck(enum_SursaTree.InvestitiiSabloane, False)
    frmTreeCuCheck._TipFereastraInvestitii = _tipFereastra
    frmTreeCuCheck._nivelMaximSelectie = 100
    frmTreeCuCheck._nivelPermisSelectie = 100
    frmTreeCuCheck.chkCuResurse.Visible = False
    frmTreeCuCheck.Text = "Sabloane"
    frmTreeCuCheck.Label1.Text = "Alegeti sablonul in care veti salva optiunile de raportare"
    If frmTreeCuCheck.ShowDialog = Windows.Forms.DialogResult.OK Then
      Dim codStructura As Long
      codStructura = DirectCast(frmTreeCuCheck.trvInvestitii, dataSourceTreeView).SelectedDataSourceNode.codNod
      ' Saving into a template does not raise activareBtnApply, unlike loading.
      salveazaOptiuniInSabloane(codStructura)
    End If
  End Sub
End Class
