' Manages the offer-material wizard's links to technological materials, its CAEN suggestion
' filter, supplier selection and page navigation. Link handling reads the current
' `_codMaterialOferta` and reloads `_tblConexiuni` through `fillConexiuni`. CAEN and CPSA choices
' are kept in the `_tblCAEN` and `_tblCPSA` view filters and in `_codCAEN` and `_codCPSA`. `Option
' Compare Text` makes plain `=` and `<>` string comparisons in this file case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmWizardOferte
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' `lblUm` holds the offer material's unit. `lblOM` holds the text whose first word seeds the
    ''' material search, and both appear in the ratio prompt.
    ''' </summary>
    Friend WithEvents lblUm As System.Windows.Forms.Label
    Friend WithEvents lblOM As System.Windows.Forms.Label

#Region "conexiuni"

    Private Sub adaugareDenumireTehnologica()
        ' Only the first space-separated word is used as the search term, so "Ciment Portland"
        ' searches for "Ciment". An empty label gives a single empty token, not an error.
        Dim UM As String = lblOM.Text
        Dim tokens = UM.Split(New Char() {" "c})

        Dim form As New frmFindAdd(frmFindAdd.enum_SursaFindAdd.conexiunimateriale, tokens(0), "Cautare material oferta", "Rezultatul cautarii deupa criteriul: Incepe cu " & tokens(0))
        If form.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The chosen code is read before `Dispose`, because the form object is not used
            ' afterwards.
            Dim codResursa = form.CodResursa
            form.Dispose()

            ' If this material is already linked to the current offer material, the method stops
            ' and the grid is not reloaded.
            If CInt(utilDB.executeScalar("SELECT COUNT(*) FROM Link_MaterialTehnologic_MaterialOferta WHERE codMaterialOferta=" & _codMaterialOferta & " AND codMaterial=" & codResursa)) > 0 Then
                MsgBox("Exista deja o conexiune intre oferta de material si materialul tehnologic selectate!", MsgBoxStyle.OkOnly, "Eroare")
                Exit Sub
            Else
                Dim codUM As String
                Dim denTehnologica As String
                Try
                    ' Name and unit come from two separate lookups. A failure in either shows the
                    ' message and abandons the link.
                    denTehnologica = utilDB.executeScalar("SELECT Denumire FROM MaterialTehnologic WHERE codMaterial=" & codResursa)
                    codUM = utilDB.executeScalar("SELECT UM FROM MaterialTehnologic WHERE codMaterial=" & codResursa)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try

                Dim raport As Double
                ' When the units differ, a conversion ratio is asked for; when they match, the
                ' ratio is 1 and no dialog opens.
                If codUM.ToLower <> lblUm.Text.ToLower Then
                    Dim formRap As New frmRaportUM("1 " & lblUm.Text & " " & lblOM.Text, codUM & " " & denTehnologica, "?,???")
                    If formRap.ShowDialog = Windows.Forms.DialogResult.OK Then
                        raport = CDbl(formRap.Raport)
                        ' With the inverted option, the reciprocal is stored, so an entered 4
                        ' becomes 0.25.
                        If formRap.Inversat Then
                            raport = CDbl(1 / formRap.Raport)
                        End If
                    Else
                        ' Cancelling the ratio dialog abandons the whole link and writes nothing.
                        formRap.Dispose()
                        Exit Sub
                    End If

                    formRap.Dispose()
                Else
                    raport = 1
                End If

                ' The stored procedure gets both codes as BigInt and the ratio as Float.
                Dim command As SqlCommand = utilDB.createSProcCommand("adaugaConexiuneMatOfMatTehn")
                command.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = codResursa
                command.Parameters.Add("@codMaterialOferta", SqlDbType.BigInt).Value = _codMaterialOferta
                command.Parameters.Add("@Raport", SqlDbType.Float).Value = raport
                Try
                    command.Connection.Open()
                    command.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                Finally
                    ' `Finally` closes the connection after success or failure, including when the
                    ' Catch branch exits the method.
                    command.Connection.Close()
                End Try
            End If
            ' Reached only when the insert did not throw, so the grid reflects the new link.
            fillConexiuni()
        End If
    End Sub

    Private Sub stergereConexiune()
        ' Without a current row there is nothing to delete.
        If dgvConexiuni.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim sql As String

        ' The row's `codMaterial` together with the current offer material code limits the delete
        ' to this offer's link.
        sql = "DELETE FROM Link_MaterialTehnologic_MaterialOferta WHERE codMaterial =" & CLng(dgvConexiuni.CurrentRow.Cells("codMaterial").Value) & " AND codMaterialOferta = " & _codMaterialOferta

        Try
            utilDB.executeNonQuery(sql)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' The table is emptied and reloaded whether or not the delete succeeded.
        _tblConexiuni.Clear()
        fillConexiuni()
    End Sub

#End Region

#Region "presta"

    ''' <summary>
    ''' Restricts the CAEN list to codes already linked, through CPSA, to offer materials whose name
    ''' starts with the first word typed.
    ''' </summary>
    Private Sub sugereazaCAEN()
        Me.Cursor = Cursors.WaitCursor
        If ckbSugereazaCAEN.Checked = True And (txtDenMat.Text <> "") Then
            Dim listCod As String = ""
            ' `Split()` without arguments splits on whitespace. Commas and dots are stripped, so
            ' "Ciment, 42.5" gives the prefix "Ciment%".
            Dim tokens = txtDenMat.Text.Trim.Split()
            tokens(0) = tokens(0).Replace(",", "").Replace(".", "")
            ' `GROUP BY` returns each CAEN code once. The loop below still guards against repeats.
            Dim sql As String = "SELECT CAEN.codCAEN FROM MaterialOferta INNER JOIN ((CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN) INNER JOIN Link_MaterialOferta_CPSA ON (CPSA.codCPSA = Link_MaterialOferta_CPSA.codCPSA) AND (CPSA.codCAEN =  Link_MaterialOferta_CPSA.codCAEN)) ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta WHERE (((MaterialOferta.Denumire) Like @denumire))" & vbNewLine & " GROUP BY CAEN.codCAEN"
            Dim adapter As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
            adapter.SelectCommand.Parameters.AddWithValue("@denumire", tokens(0) & "%")
            Dim rez As New DataTable
            adapter.Fill(rez)
            adapter.Dispose()
            For Each rw As DataRow In rez.Rows
                ' Wrapping both sides in ", " stops partial matches, so code 1 is not treated as
                ' present when 12 is already in ", 12".
                If (listCod & ", ").Contains(", " & rw(0).ToString & ", ") = False Then
                    If listCod = "" Then
                        listCod = ", " & rw(0).ToString
                    Else
                        listCod &= ", " & rw(0).ToString
                    End If
                End If
            Next
            ' With no matches, the filter becomes "codCAEN IN (0)", which stays valid syntax.
            ' Otherwise the leading ", " is dropped, so ", 12, 45" becomes "12, 45".
            If listCod.Length = 0 Then listCod = "0" Else listCod = listCod.Remove(0, 2)
            _tblCAEN.DefaultView.RowFilter = "codCAEN IN (" & listCod & ")"
        Else
            ' An unchecked box or an empty name removes the CAEN restriction.
            _tblCAEN.DefaultView.RowFilter = ""
        End If

        ' Keeps the CPSA list in step with whichever CAEN is selected after refiltering.
        If Not IsNothing(cboCAEN.SelectedValue) Then _tblCPSA.DefaultView.RowFilter = "codCAEN = " & CStr(cboCAEN.SelectedValue)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cboCAEN_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCAEN.SelectionChangeCommitted
        ' `_codCPSA` is read from `cboCPSA` after the CPSA filter changes, so it takes that
        ' combo's selection at that moment.
        _tblCPSA.DefaultView.RowFilter = "codCAEN=" & CInt(cboCAEN.SelectedValue.ToString)
        _codCAEN = CInt(cboCAEN.SelectedValue.ToString)
        _codCPSA = CInt(cboCPSA.SelectedValue.ToString)
    End Sub

#End Region

#Region "furnizori"

    Private Sub btnDetalii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetalii.Click
        ' With no supplier selected, the partner form opens in add mode with code 0; otherwise it
        ' opens in detail mode for the selected code. The list reloads only on OK.
        If lstFurnizori.SelectedIndex = -1 Then
            Dim form As New WizAdaugModifPartener("adaugare", "F", 0)
            If form.ShowDialog = Windows.Forms.DialogResult.OK Then fillFurnizori()
        Else
            Dim form As New WizAdaugModifPartener("detalii", "F", CLng(lstFurnizori.SelectedValue.ToString))
            If form.ShowDialog = Windows.Forms.DialogResult.OK Then fillFurnizori()
        End If
    End Sub

#End Region

#Region "navigare"

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        urmatoareaPagina()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        paginaAnterioara()
    End Sub

    Private Sub rbtFurnExistent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtFurnExistent.CheckedChanged
        ' The supplier list is shown only while the existing-supplier option is checked.
        lstFurnizori.Visible = rbtFurnExistent.Checked
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        ' In the "conexiuni" operation links are written immediately, so Finish closes without
        ' calling `salveaza`.
        If _operatie <> "conexiuni" Then
            salveaza()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' `DialogResult` is set before `Close` so the caller sees Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

    Private Sub lstFurnizori_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Skipped when the list has no selected value, which leaves `_codPartener` unchanged.
        If Not IsNothing(lstFurnizori.SelectedValue) Then _codPartener = CLng(lstFurnizori.SelectedValue.ToString)
    End Sub

    Private Sub cboCPSA_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCPSA.SelectionChangeCommitted
        _codCPSA = CInt(cboCPSA.SelectedValue.ToString)
    End Sub

    Private Sub txtDenMat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDenMat.TextChanged
        Label10.Text = txtDenMat.Text
    End Sub

    Private Sub AdaugareDenumireTehnologicaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugareDenumireTehnologicaToolStripMenuItem.Click
        adaugareDenumireTehnologica()
    End Sub

    Private Sub StergereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StergereToolStripMenuItem.Click
        stergereConexiune()
    End Sub

    Private Sub dgvConexiuni_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvConexiuni.MouseDown
        ' Any mouse press over a row makes that row current, so the delete menu item, which reads
        ' `CurrentRow`, acts on the row under the pointer. Clicks outside rows (`RowIndex` -1)
        ' leave the selection alone.
        Dim hti As DataGridView.HitTestInfo = dgvConexiuni.HitTest(e.X, e.Y)
        If hti.RowIndex <> -1 Then
            dgvConexiuni.CurrentCell = dgvConexiuni.Rows(hti.RowIndex).Cells("Conexiune")
        End If
    End Sub

    Private Sub btnUmNoua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUmNoua.Click
        Dim form As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, False)
        ' Units are reloaded after the dialog closes, whatever its result, so newly added units
        ' appear.
        form.ShowDialog()
        fillUM()
    End Sub

    Private Sub ckbSugereazaCAEN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbSugereazaCAEN.CheckedChanged
        sugereazaCAEN()
    End Sub

    Private Sub ckbExpira_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbExpira.CheckedChanged
        ' The expiry date picker is shown only while expiry is checked.
        dtpExpirare.Visible = ckbExpira.Checked
    End Sub
End Class
