' Handles the investment form's diagnostics, bonus-reset, reverse-calculation and
' quantity-propagation menu commands. The diagnostics command creates a DiagnozaInvestitie in the
' shared diagnostician field, and the handlers below answer its requests by selecting tree nodes,
' recalculating, or opening an editor through openFolder with the positions to highlight. Each
' reset handler builds a scope of node codes from the tree selection or from the selected grid
' rows, asks for confirmation, zeroes bonuses through SetareSporuriDeviz and/or
' SetareSporuriArticole, then recalculates once. The propagation handlers move a row's factor from
' one grid column into the other and scale article quantities in Link_Deviz_GrupResursa with a
' direct SQL update.
Option Compare Text

Imports System.Data.SqlClient
Imports Garneto.Diagnoza
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Afiseaza raportul de coerenta (verificari referitoare la intergritatea proiectului)
    ''' </summary>
    Private Sub Handler_tsmiVerificareaIntegritatiiProiectului_Click()

        ' Replaces whatever instance the form-level diagnostician field held before, scoped to the
        ' code of the node currently selected in the tree.
        diagnostician = New DiagnozaInvestitie(enum_DomeniuValidare.InvestitieDeviz, _
                                                            Me.trvInvestitii.GetCodNod())

        diagnostician.Analizare(False)

    End Sub

    ''' <summary>
    ''' The node is selected first because recalculareValoareStructuraOfertat takes no node argument
    ''' and runs only after the selection has changed.
    ''' </summary>
    Private Sub Handler_diagnostician_recalculare(ByVal codStructuraInvestitie As Long)

        'selectez nodul radacina
        Me.trvInvestitii.selectNod(codStructuraInvestitie, False)
        recalculareValoareStructuraOfertat(False)
    End Sub

    Private Sub Handler_diagnostician_SelectareNodSolicitata(ByVal codStructura As Long)
        Me.trvInvestitii.selectNod(codStructura, False)
    End Sub

    Private Sub Handler_diagnostician_DeschidereCentralizatorSolicitata(ByVal codStructuraCentralizator As Long)
        ' Looks up the tree node for the requested code and opens it the same way the form opens
        ' any other node.
        openFolder(trvInvestitii.getNod(codStructuraCentralizator))
    End Sub

    Private Sub Handler_diagnostician_DeschidereEditorDevizSolicitata(ByVal codDeviz As Long, _
                                                                      ByVal codStructuraDeviz As Long, _
                                                                      ByVal listaPozitii As List(Of Long))

        Dim codDeviz2 As Long = codDeviz + 1000000000000000L
        ' DirectCast throws if openFolder returns a form of another type, while a Nothing result
        ' passes through unchanged, which is why the next check exists.
        Dim frmDeviz As frmDeviz = DirectCast(Me.openFolder(Me.trvInvestitii.getNod(codStructuraDeviz)), DevizD.frmDeviz)

        If Not IsNothing(frmDeviz) Then
            ' Only stores the positions on the editor; unlike the equipment-list handler, no
            ' grid-selection method is called here.
            frmDeviz._listaPozitiiDeSelectat = listaPozitii
        End If

    End Sub

    Private Sub Handler_diagnostician_DeschidereEditorListaEchipamenteSolicitata(ByVal codStructuraListaEchipamente As Long, _
                                                                                 ByVal listaPozitii As List(Of Long))

        Dim codStructuraListaEchipamente2 As Long = codStructuraListaEchipamente + 12000000000000000L
        ' Same pattern as the estimate editor: open the node, cast the returned form, then hand
        ' over the positions.
        Dim frmAtasareEchipamente As frmAtasareEchipamente = _
            DirectCast(Me.openFolder(Me.trvInvestitii.getNod(codStructuraListaEchipamente)), _
                       DevizD.frmAtasareEchipamente)

        If Not IsNothing(frmAtasareEchipamente) Then
            frmAtasareEchipamente._listaPozitiiDeSelectat = listaPozitii
            ' The list is assigned before SelecteazaLiniiGrid runs, so any read of that field
            ' during the call sees the new positions.
            frmAtasareEchipamente.SelecteazaLiniiGrid()
        End If

    End Sub

    Private Sub Handler_tsmiPM_Click()

        DeschidereGantt()

    End Sub

#Region "Resetari sporuri"

    Private Sub Handler_tsmiResetareToateSporurile_Click()

        ' Default scope is the single code of the node selected in the tree.
        Dim codNodCurentInInterogare As String = Me.trvInvestitii.SelectedDataSourceNode.DataSource.codNod.ToString()

        ' When the grid was the last selected control, the scope becomes the distinct codNod of
        ' every row that has a selected cell. The seed "0" gives each later Contains check the ",
        ' code " pattern to match, and the trailing space stops ", 1 " from matching ", 12 ".
        ' Example: cells in rows 12, 12 and 15 give "0, 12 , 15 ", then "12 , 15 ".
        If _controlSelectat Is Me.dgvInvestitiiStructura Then
            codNodCurentInInterogare = "0"
            For Each celulaSelectata As DataGridViewCell In Me.dgvInvestitiiStructura.SelectedCells
                If Not codNodCurentInInterogare.Contains(", " & DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod & " ") Then
                    codNodCurentInInterogare = codNodCurentInInterogare & ", " & DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod & " "
                End If
            Next

            ' If no grid cell was selected, nothing was appended, so the scope stays "0".
            If codNodCurentInInterogare.StartsWith("0, ") Then
                codNodCurentInInterogare = codNodCurentInInterogare.Substring(3)
            End If
        End If

        ' The reset runs only on Yes; the dialog offers only Yes and No.
        Dim confirmare As Windows.Forms.DialogResult = _
                      MessageBox.Show("Doriti resetarea tuturor sporurilor? (trecerea pe zero)", _
                      "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If confirmare = Windows.Forms.DialogResult.No Then Exit Sub

        ' Clears the estimate-level bonuses, then the article Spor values, then the article Index
        ' values, all on the same scope. Recalculation happens once, after all three.
        SetareSporuriDeviz(True, codNodCurentInInterogare, 0, 0, 0, 0)
        SetareSporuriArticole(True, codNodCurentInInterogare, enum_tipSporArticol.Spor, 0, 0, 0, 0, 0, 0)
        SetareSporuriArticole(True, codNodCurentInInterogare, enum_tipSporArticol.Index, 0, 0, 0, 0, 0, 0)
        recalculareValoareStructuraOfertat(False)
        MessageBox.Show("Sporurile au fost resetate")

    End Sub

    ''' <summary>
    ''' Resets only the estimate-level bonuses, using the same scope logic as the full reset.
    ''' </summary>
    Private Sub Handler_tsmiResetareSpor_VizibilDeviz_Click()

        Dim codNodCurentInInterogare As String = Me.trvInvestitii.SelectedDataSourceNode.DataSource.codNod.ToString()

        If _controlSelectat Is Me.dgvInvestitiiStructura Then
            codNodCurentInInterogare = "0"
            For Each celulaSelectata As DataGridViewCell In Me.dgvInvestitiiStructura.SelectedCells
                If Not codNodCurentInInterogare.Contains(", " & DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod & " ") Then
                    codNodCurentInInterogare = codNodCurentInInterogare & ", " & DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod & " "
                End If
            Next

            If codNodCurentInInterogare.StartsWith("0, ") Then
                codNodCurentInInterogare = codNodCurentInInterogare.Substring(3)
            End If
        End If

        Dim confirmare As Windows.Forms.DialogResult = _
                     MessageBox.Show("Doriti resetarea sporurilor vizibile? (trecerea pe zero)", _
                     "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If confirmare = Windows.Forms.DialogResult.No Then Exit Sub
        SetareSporuriDeviz(True, codNodCurentInInterogare, 0, 0, 0, 0)
        recalculareValoareStructuraOfertat(False)
        MessageBox.Show("Sporurile pe deviz au fost resetate")

    End Sub

    ''' <summary>
    ''' Resets only the article bonuses of type Spor; estimate-level and Index values stay
    ''' unchanged.
    ''' </summary>
    Private Sub Handler_tsmiResetareSpor_ConsumDeviz_Click()

        Dim codNodCurentInInterogare As String = Me.trvInvestitii.SelectedDataSourceNode.DataSource.codNod.ToString()

        If _controlSelectat Is Me.dgvInvestitiiStructura Then
            codNodCurentInInterogare = "0"
            For Each celulaSelectata As DataGridViewCell In Me.dgvInvestitiiStructura.SelectedCells
                If Not codNodCurentInInterogare.Contains(", " & DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod & " ") Then
                    codNodCurentInInterogare = codNodCurentInInterogare & ", " & DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod & " "
                End If
            Next

            If codNodCurentInInterogare.StartsWith("0, ") Then
                codNodCurentInInterogare = codNodCurentInInterogare.Substring(3)
            End If
        End If

        Dim confirmare As Windows.Forms.DialogResult = _
                    MessageBox.Show("Doriti resetarea sporurilor pe consum? (trecerea pe zero)", _
                    "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If confirmare = Windows.Forms.DialogResult.No Then Exit Sub

        SetareSporuriArticole(True, codNodCurentInInterogare, enum_tipSporArticol.Spor, 0, 0, 0, 0, 0, 0)
        recalculareValoareStructuraOfertat(False)
        MessageBox.Show("Sporurile pe consum au fost resetate")

    End Sub

    ''' <summary>
    ''' Resets only the article values of type Index; estimate-level and Spor values stay unchanged.
    ''' </summary>
    Private Sub Handler_tsmiResetareSpor_PretDeviz_Click()

        Dim codNodCurentInInterogare As String = Me.trvInvestitii.SelectedDataSourceNode.DataSource.codNod.ToString()

        If _controlSelectat Is Me.dgvInvestitiiStructura Then
            codNodCurentInInterogare = "0"
            For Each celulaSelectata As DataGridViewCell In Me.dgvInvestitiiStructura.SelectedCells
                If Not codNodCurentInInterogare.Contains(", " & DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod & " ") Then
                    codNodCurentInInterogare = codNodCurentInInterogare & ", " & DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod & " "
                End If
            Next

            If codNodCurentInInterogare.StartsWith("0, ") Then
                codNodCurentInInterogare = codNodCurentInInterogare.Substring(3)
            End If
        End If

        Dim confirmare As Windows.Forms.DialogResult = _
                    MessageBox.Show("Doriti resetarea sporurilor pe pret? (trecerea pe zero)", _
                    "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If confirmare = Windows.Forms.DialogResult.No Then Exit Sub

        SetareSporuriArticole(True, codNodCurentInInterogare, enum_tipSporArticol.Index, 0, 0, 0, 0, 0, 0)
        recalculareValoareStructuraOfertat(False)
        MessageBox.Show("Sporurile pe pret au fost resetate")

    End Sub

#End Region

#Region "Calcul invers"
    ''' <summary>
    ''' Each reverse-calculation command only passes its TipSporAdaugat value to CalculInvers, which
    ''' does all the work.
    ''' </summary>
    Private Sub Handler_tsmiCalculInvers_SporVizibilDeviz_Click()

        CalculInvers(TipSporAdaugat.SporVizibilDeviz)

    End Sub

    Private Sub Handler_tsmiCalculInvers_SporConsumDeResurse_Click()

        CalculInvers(TipSporAdaugat.SporConsumArticole)

    End Sub

    Private Sub Handler_tsmiCalculInvers_SporPreturiResurse_Click()

        CalculInvers(TipSporAdaugat.SporPretArticole)

    End Sub

    Private Sub Handler_tsmiCalculInvers_ModificarePreturiResurse_Click()

        CalculInvers(TipSporAdaugat.IndexarePreturiResurse)

    End Sub

    Private Sub Handler_tsmiCalculInvers_ModificareCantitatiArticole_Click()

        CalculInvers(TipSporAdaugat.IndexareCantitateArticole)

    End Sub

    Private Sub Handler_tsmiCalculInvers_ModificareConsumDeResurse_Click()

        CalculInvers(TipSporAdaugat.IndexareConsumuriResurse)


    End Sub
#End Region

    ''' <summary>
    ''' Defaults to No (Button2) because the SQL update below changes stored article quantities
    ''' directly.
    ''' </summary>
    Private Sub Handler_tsmiPropagaCantitateDevizLaArticole_Click()

        If MessageBox.Show("Doriti propagarea cantitatii multiplicatoare la nivel de articol?" & vbCrLf & _
                           "Este indicat sa faceti o copie a investitie !" & vbCrLf & vbCrLf & _
                           "Aceasta operatiune este ireversibila!!!" & vbCrLf & vbCrLf & _
                           "Continuati ?", "", MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            ' Works on the selected cells in the quantity column, as returned by
            ' getSelectedCellsGridStructura.
            For Each celulaSelectata As DataGridViewCell In getSelectedCellsGridStructura(Me.dgcolCantitate.Name, True)

                ' A zero factor is skipped, so a row with quantity 0 is neither changed in the
                ' grid nor in the database.
                Dim valMod As Decimal = Optim.getDecimalValue(celulaSelectata.Value, 1)
                If valMod <> 0 Then

                    ' Only rows whose Nivel is 1001 are propagated; cells in other rows are
                    ' skipped silently.
                    If DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).Nivel = 1001 Then

                        ' The factor moves out of this cell: the quantity becomes 1 and its old
                        ' value is multiplied into the demultiplier column below.
                        celulaSelectata.Value = 1

                        ' A demultiplier of 0 is first raised to 1, so the multiplication yields
                        ' the factor instead of zero. Example: quantity 3 and demultiplier 0 give
                        ' 1 then 3; demultiplier 2 gives 6.
                        If Optim.getDecimalValue(celulaSelectata.OwningRow.Cells(dgcolCantitateDemultiplicatoare.Name).Value) = 1 _
                        Or Optim.getDecimalValue(celulaSelectata.OwningRow.Cells(dgcolCantitateDemultiplicatoare.Name).Value) = 0 Then
                            celulaSelectata.OwningRow.Cells(dgcolCantitateDemultiplicatoare.Name).Value = 1
                        End If
                        celulaSelectata.OwningRow.Cells(dgcolCantitateDemultiplicatoare.Name).Value = _
                            Optim.getDecimalValue(celulaSelectata.OwningRow.Cells(dgcolCantitateDemultiplicatoare.Name).Value) * valMod

                        ' Collects the estimate codes under this row's node as text for the IN
                        ' list of the update.
                        Dim codDevizPropagareValMultiplicatoare As String = _
                            UtilInv.getCoduriDeviz(CType(CType(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod.ToString)

                        ' Multiplies every linked article quantity by the same factor that was
                        ' removed from the grid cell. The factor is formatted through
                        ' utilDB.VirgulaInPunctDec before it goes into the SQL text.
                        utilDB.executeNonQuery("UPDATE Link_Deviz_GrupResursa SET Cantitate=Cantitate*" & utilDB.VirgulaInPunctDec(valMod) & " WHERE codDeviz IN(" & codDevizPropagareValMultiplicatoare & ")")

                    End If

                End If
            Next celulaSelectata
        End If

    End Sub


    ''' <summary>
    ''' Mirror of the multiplier propagation: the demultiplier cell is reset to 1, the quantity
    ''' column is multiplied by its old value, and article quantities are divided by it.
    ''' </summary>
    Private Sub tsmiPropagaCantitateDemultiplicatoareLaArticole_Click() Handles _
        tsmiPropagaCantitateDemultiplicatoareLaArticole.Click

        If MessageBox.Show("Doriti propagarea cantitatii demultiplicatoare la nivel de articol?" & vbCrLf & _
                           "Este indicat sa faceti o copie a investitie !" & vbCrLf & vbCrLf & _
                           "Aceasta operatiune este ireversibila!!!" & vbCrLf & vbCrLf & _
                           "Continuati ?", "", MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            For Each celulaSelectata As DataGridViewCell In getSelectedCellsGridStructura(Me.dgcolCantitateDemultiplicatoare.Name, True)

                Dim valMod As Decimal = Optim.getDecimalValue(celulaSelectata.Value, 1)
                ' Skipping zero also keeps the SQL division below from dividing by zero.
                If valMod <> 0 Then

                    If DirectCast(DirectCast(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).Nivel = 1001 Then

                        celulaSelectata.Value = 1

                        ' A quantity of 0 is raised to 1 before scaling. Example: demultiplier 4
                        ' and quantity 2 give quantity 8, and each linked article Cantitate is
                        ' divided by 4.
                        If Optim.getDecimalValue(celulaSelectata.OwningRow.Cells(dgcolCantitate.Name).Value) = 1 _
                        Or Optim.getDecimalValue(celulaSelectata.OwningRow.Cells(dgcolCantitate.Name).Value) = 0 Then
                            celulaSelectata.OwningRow.Cells(dgcolCantitate.Name).Value = 1
                        End If
                        celulaSelectata.OwningRow.Cells(dgcolCantitate.Name).Value = _
                            Optim.getDecimalValue(celulaSelectata.OwningRow.Cells(dgcolCantitate.Name).Value) * valMod

                        Dim codDevizPropagareValMultiplicatoare As String = _
                            UtilInv.getCoduriDeviz(CType(CType(celulaSelectata.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod.ToString)
                        ' Divides the linked article quantities by the factor taken from the
                        ' demultiplier cell, applied to the estimate codes collected for this row.
                        utilDB.executeNonQuery("UPDATE Link_Deviz_GrupResursa SET Cantitate=Cantitate/" & utilDB.VirgulaInPunctDec(valMod) & " WHERE codDeviz IN(" & codDevizPropagareValMultiplicatoare & ")")

                    End If

                End If
            Next celulaSelectata
        End If

    End Sub


End Class
