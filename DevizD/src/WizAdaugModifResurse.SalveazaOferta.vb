' Saves new resources from the wizard's pages and wires up the page's buttons and filters. Each
' save routine starts a timer and runs its validation checks, leaving at the first one that fails.
' It then fills a stored-procedure command, opens its connection, calls clsGetCod.SalvareCod, runs
' the procedure and stores the returned key in codResursa. After that it either closes the form
' with OK or refreshes the parent's tables. btnOKFinish_Click and btnSaveAs_Click send a finished
' modification to one of these routines, or to the other add routines, according to _sursa. Option
' Compare Text makes the "=" and "<>" string comparisons here case-insensitive.
Option Compare Text
Option Explicit On
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.frmStergeResurse

Partial Public Class WizAdaugModifResurse


#Region "UTILAJ LISTA PRETURI SI OFERTA"

#End Region

#Region "MATERIAL LISTA RESURSE"

    ''' <summary>
    ''' Saves an equipment offer through addUtilajOferta. When inchidForm is True the dialog closes
    ''' with OK; otherwise the form stays open and the parent's equipment-offer table is reloaded.
    ''' </summary>
    Private Sub salveazaUtilajOferta(ByVal inchidForm As Boolean)
        frmWinDocBase.frmCronometru_startCronometrare()

        If Not verificaDenumire(tbDenUtOferta, tbUmUtOferta.Text) Then Exit Sub
        If Not verificaPretReferinta(tbPretUtOferta) Then Exit Sub
        If Not verificaMoneda(cbMonedaUtOferta) Then Exit Sub
        If Not verificaFurnizor(cbFurnUtOferta) Then Exit Sub

        ' The command is created before the Try block, so the Finally block can close its
        ' connection whichever way the block ends.
        Dim sp As SqlClient.SqlCommand = utilDB.createSProcCommand("addUtilajOferta")

        Try
            sp.Parameters.Clear()
            ' Both keys come from clsGetCod before the procedure runs: one for the offer row and
            ' one for its price row.
            sp.Parameters.Add("@codUtilajOferta", SqlDbType.BigInt).Value = New clsGetCod("UtilajOferta", "codUtilajOferta").getCod
            sp.Parameters.Add("@codPretUtilajOferta", SqlDbType.BigInt).Value = New clsGetCod("PretUtilajOferta", "codPretUtilajOferta").getCod
            sp.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = tbDenUtOferta.Text
            sp.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(tbPretUtOferta.Text))
            sp.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cbMonedaUtOferta.Text
            sp.Parameters.Add("@Tip", SqlDbType.VarChar, 255).Value = cbTipUtOferta.SelectedItem
            sp.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = tbUmUtOferta.Text
            ' A blank consumption is written back into the textbox as "0", so the user sees the
            ' value that was sent. The Float parameter gets the text, and ADO.NET converts it when
            ' the command runs.
            If tbConsumUtOferta.Text.Trim = String.Empty Then tbConsumUtOferta.Text = "0"
            sp.Parameters.Add("@ConsumCarburant", SqlDbType.Float).Value = tbConsumUtOferta.Text
            ' The supplier key is passed as the text of SelectedValue. It relies on
            ' verificaFurnizor having accepted the combo, so that SelectedValue is set.
            sp.Parameters.Add("@codPartener", SqlDbType.BigInt).Value = cbFurnUtOferta.SelectedValue.ToString
            sp.Parameters.Add("@data", SqlDbType.DateTime).Value = dtpDataUtOferta.Value
            ' Optional values are left off the command when their box is empty, rather than sent
            ' as nulls.
            If tbCodExUtOferta.Text <> String.Empty Then
                sp.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = tbCodExUtOferta.Text
            End If
            ' The labour price and its currency are added as a pair, and only when a price was
            ' typed. The other-costs block below follows the same rule.
            If tbPretManUtOferta.Text <> String.Empty Then
                sp.Parameters.Add("@pretManopera", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(tbPretManUtOferta.Text))
                sp.Parameters.Add("@pretManoperaMoneda", SqlDbType.VarChar).Value = cbMonPretManUtOferta.SelectedItem
            End If
            If tbAltePretUtOferta.Text <> String.Empty Then
                sp.Parameters.Add("@pretAlteChelt", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(tbAltePretUtOferta.Text))
                sp.Parameters.Add("@pretAlteCheltMoneda", SqlDbType.VarChar).Value = cbMonAltePretUtOferta.SelectedItem
            End If
            sp.Connection.Open()


            ' SalvareCod is called once the connection is open and the parameters, including both
            ' clsGetCod keys, are built, and before the procedure executes.
            clsGetCod.SalvareCod()

            ' CLng converts the first column of the first returned row into the new resource key.
            ' Later callers read it through codResursa.
            codResursa = CLng(sp.ExecuteScalar)

            If inchidForm Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                parinte.filltblUtOfertaJudet()
                ' The whole grid is rebuilt only when it is empty; otherwise the table refresh
                ' above is left to update it.
                If parinte.dgvResurse.Rows.Count = 0 Then parinte.fillGrid()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sp.Connection.Close()
        End Try
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare utilaj oferta nou")
    End Sub

    ''' <summary>
    ''' Saves a material offer through adaugaOferta. It validates the name and UM, price, currency
    ''' and CAEN code, then sends both price dates. Unlike the equipment version, no supplier check
    ''' runs here.
    ''' </summary>
    Private Sub salveazaMaterialOferta(ByVal inchidForm As Boolean)
        frmWinDocBase.frmCronometru_startCronometrare()
        If Not verificaDenumire(tbDenMatOferta, cbUmMatOferta.Text) Then Exit Sub
        If Not verificaPretReferinta(tbPrRefMatOferta) Then Exit Sub
        If Not verificaMoneda(cbMonedaMatOferta) Then Exit Sub
        If Not verificaCAEN(cbCAENMatOferta) Then Exit Sub
        Dim sp As SqlClient.SqlCommand = utilDB.createSProcCommand("adaugaOferta")

        Try
            sp.Parameters.Clear()
            ' The offer is always flagged as belonging to an existing partner, so the procedure
            ' gets the supplier key and its name together.
            sp.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 1
            sp.Parameters.Add("@codPartener", SqlDbType.BigInt).Value = cbFurnMatOferta.SelectedValue.ToString
            sp.Parameters.Add("@CodMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("MaterialOferta", "codMaterialOferta").getCod
            sp.Parameters.Add("@DenumireOferta", SqlDbType.VarChar, 255).Value = tbDenMatOferta.Text
            sp.Parameters.Add("@CodPretMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta").getCod
            sp.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(tbPrRefMatOferta.Text))
            sp.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cbMonedaMatOferta.Text
            ' CInt on SelectedValue expects verificaCAEN to have confirmed that a CAEN entry is
            ' selected.
            sp.Parameters.Add("@codCAEN", SqlDbType.Int).Value = CInt(cbCAENMatOferta.SelectedValue.ToString)
            ' The CPSA code is always sent as 0 from this form.
            sp.Parameters.Add("@codCPSA", SqlDbType.Int).Value = 0
            sp.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = tbCodExMatOferta.Text
            sp.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = cbUmMatOferta.Text
            ' The supplier's name is read from the "Denumire" column of the selected DataRowView.
            ' The supplier combo must therefore be bound to rows that have that column.
            sp.Parameters.Add("@DenumirePartener", SqlDbType.VarChar).Value = CType(cbFurnMatOferta.SelectedItem, DataRowView)("Denumire")
            sp.Parameters.Add("@DataPret", SqlDbType.DateTime).Value = dtpDataOferta.Value
            sp.Parameters.Add("@DataMax", SqlDbType.DateTime).Value = dtpDataMaxOferta.Value
            sp.Connection.Open()

            clsGetCod.SalvareCod()

            codResursa = CLng(sp.ExecuteScalar)

            If inchidForm Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                ' When the form stays open, the parent table that is reloaded depends on the entry
                ' point. Any source other than the two named ones falls back to the CAEN materials
                ' table.
                Select Case _sursa
                    Case enum_Sursa.addmateriallista
                        parinte.filltblResurseListeAnexe()
                    Case enum_Sursa.addmaterialoferta
                        parinte.filltblMatOferta()
                    Case Else
                        parinte.filltblMaterialeCAEN()

                End Select
                If parinte.dgvResurse.Rows.Count = 0 Then parinte.fillGrid()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sp.Connection.Close()
        End Try
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare material oferta nou")
    End Sub

    ''' <summary>
    ''' Raised only by salveazaMaterialNouLista, after a material has been saved.
    ''' </summary>
    Public Event AdaugatMaterial As AdaugatMaterialEventHandler

#End Region

    ''' <summary>
    ''' Saves a new technological material through addMaterialTehnologicNouLista. It then links the
    ''' material to a material group and writes its weight directly. When the wizard is tied to a
    ''' resource list (_codLista other than -1), it first asks for the conversion ratio between the
    ''' list's UM and the new material's UM.
    ''' </summary>
    Private Sub salveazaMaterialNouLista(ByVal inchidForm As Boolean)
        Dim raport As Decimal
        frmWinDocBase.frmCronometru_startCronometrare()
        If Not verificaDenumire(txtDenMatTeh, cboUMMatTeh.Text) Then Exit Sub
        If Not verificaPretReferinta(txtPretRef) Then Exit Sub
        If Not verificaMoneda(cboMoneda) Then Exit Sub
        If Not verificaGreutate() Then Exit Sub
        If Not verificaFraht() Then Exit Sub
        If Not verificaMoneda(cboMonedaFraht) Then Exit Sub
        If Not verificaCAEN(cboCAEN) Then Exit Sub
        ' The quantity is validated only when chkAdaugIn is checked.
        If chkAdaugIn.Checked Then
            If Not verificaCantitate(txtCantitatea) Then Exit Sub
        End If
        ' When verificaCodEx(False) reports a duplicate external code, the user is asked whether
        ' to continue. Any answer other than Yes stops the save.
        If Not verificaCodEx(False) AndAlso MessageBox.Show(MesajCodExDuplicat, "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim sp As SqlClient.SqlCommand = utilDB.createSProcCommand("addMaterialTehnologicNouLista")
        Dim sql As String
        Try
            Dim codLista As Long
            If _codLista <> -1 Then
                If Not IsNothing(parinte) Then
                    ' The list key is taken from the parent form when there is one; otherwise the
                    ' wizard's own _codLista is used. This key is only used to read the list's UM
                    ' and name.
                    codLista = parinte.codListaResurseMaterialReal
                Else
                    codLista = _codLista
                End If

                Dim UMMatLista As String = utilDB.executeScalar("SELECT UM FROM ListaResurse WHERE codListaResurse = " & codLista).ToString
                ' SUBSTRING from position 8 drops the first seven characters of the list's name,
                ' and the rest is shown in the ratio dialog.
                Dim denMatLista As String = utilDB.executeScalar("SELECT SUBSTRING(Denumire,8,LEN(Denumire)) FROM ListaResurse WHERE codListaResurse = " & codLista).ToString
                Dim umMatNou As String = cboUMMatTeh.Text
                Dim denMatNou As String = txtDenMatTeh.Text
                'si ca stiu raportul? Aici valabil doar pt. materiale lista resurse!!!
                Dim dRaportUM As New frmRaportUM("1 " & UMMatLista & " " & denMatLista, umMatNou & " " & denMatNou, "?,???")
                Dim rezultatDR As DialogResult = dRaportUM.ShowDialog
                ' Cancelling the ratio dialog aborts the whole save. Nothing has been sent to the
                ' database at this point.
                If rezultatDR = DialogResult.Cancel Then Exit Sub

                raport = dRaportUM.Raport
                ' With the sides inverted, the entered value is the reciprocal: an entry of 1000
                ' gives a stored ratio of 0.001. When there is no list, raport stays at 0 and is
                ' not sent.
                If dRaportUM.Inversat Then
                    raport = CDec(1 / dRaportUM.Raport)
                End If
            End If

            sp.Parameters.Clear()
            sp.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = New clsGetCod("MaterialTehnologic", "codMaterial").getCod
            ' Only the name passes through OptimizareStrForSql before it is bound. The other text
            ' values are sent as typed.
            sp.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = utilDB.OptimizareStrForSql(txtDenMatTeh.Text, True)
            sp.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(txtPretRef.Text))
            sp.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cboMoneda.Text
            ' Weight and freight are narrowed to Single before they reach the Float parameters.
            sp.Parameters.Add("@Greutate", SqlDbType.Float).Value = CSng(Optim.FormatareNumar(txtGreutate.Text))
            sp.Parameters.Add("@Fraht", SqlDbType.Float).Value = CSng(Optim.FormatareNumar(txtFraht.Text))
            sp.Parameters.Add("@MonedaFraht", SqlDbType.VarChar, 255).Value = cboMonedaFraht.Text

            sp.Parameters.Add("@codCAEN", SqlDbType.Int).Value = CInt(cboCAEN.SelectedValue.ToString)
            sp.Parameters.Add("@codCPSA", SqlDbType.Int).Value = 0
            ' The list key and ratio are sent only for list-bound materials. In that case the
            ' procedure receives _codLista itself.
            If _codLista <> -1 Then
                sp.Parameters.Add("@codLista", SqlDbType.BigInt).Value = _codLista
                sp.Parameters.Add("@Raport", SqlDbType.Float).Value = raport
            End If
            sp.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = txtCod.Text
            sp.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = cboUMMatTeh.Text
            sp.Parameters.Add("@Vagonabil", SqlDbType.Bit).Value = IIf(ckbVagonabil.Checked, 1, 0)
            sp.Connection.Open()

            clsGetCod.SalvareCod()

            codResursa = CLng(sp.ExecuteScalar)

            ' The group link is built as literal SQL from the saved key and the selected group
            ' value. It runs on the command's own connection and transaction, which is still open
            ' at this point.
            sql = "INSERT INTO Link_MaterialTehnologic_GrupeMateriale" & vbCrLf & _
                  "                      (codMaterial, codGrupaMateriale)" & vbCrLf & _
                  "VALUES     (" & _codResursa & "," & CLng(cboGrupeMateriale.SelectedValue) & ")"
            utilDB.executeNonQuery(sql, sp.Connection, sp.Transaction)
            ' The weight is written again as a Decimal literal. VirgulaInPunctDec formats the
            ' number for the SQL text.
            sql = "UPDATE MaterialTehnologic SET Greutate = " & utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtGreutate.Text))) & _
                " WHERE codMaterial = " & codResursa
            utilDB.executeNonQuery(sql, sp.Connection, sp.Transaction)
            If inchidForm Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                ' The refresh is skipped when the wizard has no parent form, for example when it
                ' was opened for a list given by _codLista.
                If Not IsNothing(parinte) Then
                    If _sursa = enum_Sursa.addmateriallista Then
                        parinte.filltblResurseListeAnexe()
                    Else
                        parinte.filltblMaterialeCAEN()
                    End If

                    If parinte.dgvResurse.Rows.Count = 0 Then parinte.fillGrid()
                End If
            End If
            ' The flag and the event are set on both the close path and the stay-open path, but
            ' only after every statement above has succeeded.
            AdaugatResursa = True
            RaiseEvent AdaugatMaterial()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sp.Connection.Close()
        End Try
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare material nou")
    End Sub

    ''' <summary>
    ''' Shows or hides the twelve recipe-related labels and textboxes together, following the
    ''' checkbox.
    ''' </summary>
    Private Sub chkAdaugInReteta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdaugInReteta.CheckedChanged
        If chkAdaugInReteta.Checked Then
            lblRetetaEchip.Visible = True
            txtRetetaEchip1.Visible = True
            lblEchip.Visible = True
            txtRetetaEchip.Visible = True
            txtRetetaMan.Visible = True
            lblRetetaMan.Visible = True
            txtRetetaUti.Visible = True
            lblRetetaUti.Visible = True
            lblRetetaTra.Visible = True
            txtRetetaTra.Visible = True
            txtCantitatea.Visible = True
            lblCantitatea.Visible = True

        Else
            lblRetetaEchip.Visible = False
            txtRetetaEchip1.Visible = False
            txtRetetaEchip.Visible = False
            lblEchip.Visible = False
            txtRetetaMan.Visible = False
            lblRetetaMan.Visible = False
            txtRetetaUti.Visible = False
            lblRetetaUti.Visible = False
            lblRetetaTra.Visible = False
            txtRetetaTra.Visible = False
            txtCantitatea.Visible = False
            lblCantitatea.Visible = False
        End If

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        paginaUrmatoare()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        paginaAnterioara()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause; it is called from btnOKFinish_Click. It clears
    ''' _codResursa to -1 so that the modified resource is saved as a new one. Sources that only add
    ''' records throw, because the button should not be reachable for them. Sources not listed here
    ''' do nothing.
    ''' </summary>
    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mesajEroare As String = "Nu trebuia ca butonul Salvare Ca sa fie vizibil"

        _codResursa = -1
        Select Case _sursa
            Case enum_Sursa.addechipament, enum_Sursa.addechipamentlistaechipatasata
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifechipament
                ' Equipment is saved only when the name check passes; a failing UM check exits
                ' without saving.
                If verificaSimbolDenumireEchipament(txtDenEchip, "Denumire") Then
                    If Not verificaUMEchipament(cboUMechip) Then Exit Sub
                    adaugaEchipament(True)
                End If

            Case enum_Sursa.addpretutilajlista, enum_Sursa.addpretutilaj
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifpretutilajlista, enum_Sursa.modifpretutilaj
                Throw New Exception(mesajEroare)
            Case enum_Sursa.addpretechipament, enum_Sursa.addpretechipamentlistatasata
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifpretechipament
                Throw New Exception(mesajEroare)
            Case enum_Sursa.addmanopera
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifmanopera
                ' Labour needs the name, UM, both COR levels and the external code to pass before
                ' adaugaManopera runs.
                If verificaDenumireManopera() Then
                    If Not verificaUMManopera() Then Exit Sub
                    If Not verificaCOR() Then Exit Sub
                    If Not verificaCOR2() Then Exit Sub
                    If Not verificaCodEx() Then Exit Sub
                    adaugaManopera(False)
                End If
            Case enum_Sursa.addpretmanopera
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifpretmanopera

                ' Price modifications have no checks at this level and go straight to their save
                ' routine.
                adaugaPretManopera()
            Case enum_Sursa.addutilaj
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifutilaj
                ' Equipment is checked for name, UM, type, consumption, code, labour price and
                ' other costs, in that order, before it is saved.
                If verificaDenumireUtilaj() Then
                    If Not verificaUMUtilaj() Then Exit Sub
                    If Not verificaTipUtilaj() Then Exit Sub
                    If Not verificaConsumUtilaj() Then Exit Sub
                    If Not verificaCodUtilaj() Then Exit Sub
                    If Not verificaPretManoperaUtilaj() Then Exit Sub
                    If Not verificaAlteCheltUtilaj() Then Exit Sub
                    adaugaUtilaj(False)
                End If
            Case enum_Sursa.addmijloctransport
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifmijloctransport
                If verificaDenumireMijlocDeTransport() Then
                    If Not verificaCapacitateMijlocDeTransport() Then Exit Sub
                    If Not verificaTipMijlocDeTransport() Then Exit Sub
                    If Not verificaProprietateaMijlocDeTransport() Then Exit Sub
                    If Not verificaVitezaMedieMijlocDeTransport() Then Exit Sub
                    adaugaMijlocTransport(True)
                End If
            Case enum_Sursa.addpretmijloctransport
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifpretmijloctransport

                adaugaPretMijlocTransport()
            Case enum_Sursa.addpretutilajlistapreturi
                Throw New Exception(mesajEroare)
            Case enum_Sursa.addpretmanoperalistapreturi
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifpretechipamlistaatasata
                Throw New Exception(mesajEroare)
            Case enum_Sursa.addtransport
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modiftransport
                If verificaDenumireTransport() Then
                    If Not verificaUMTransport() Then Exit Sub
                    addTransport(True)
                End If
            Case enum_Sursa.addprettransport
                Throw New Exception(mesajEroare)
            Case enum_Sursa.modifprettransport
                addPretTransport()
            ' The material and offer sources reuse the save routines above with inchidForm True,
            ' so a successful copy closes the wizard.
            Case enum_Sursa.modifmaterial
                salveazaMaterialNouLista(True)
            Case enum_Sursa.modifmaterialoferta
                salveazaMaterialOferta(True)
            Case enum_Sursa.modifutilajoferta
                salveazaUtilajOferta(True)
        End Select
    End Sub

    Private Sub btnOKFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOKFinish.Click

        ' Saving a modification is offered only when the user may edit republican norms or the
        ' resource is not republican. permiteSalvare passes that choice to msgSaveFull.
        If Modificare Then
            Dim permiteSalvare As Boolean = Utilizatori.PermiteEditareaNormelorRepublicane OrElse Not frmRetetaArticol.Resursa.esteResursaRepublicana(_codResursa)

            Select Case msgSaveFull.Show("Salvati modificarile?", "Intrebare", permiteSalvare)
                ' The four results map to: save normally, save as new, close with Cancel, and stay
                ' on the form.
                Case RezultatDialog.Cancel1
                    OK()
                Case RezultatDialog.Cancel2
                    btnSaveAs_Click(sender, e)
                Case RezultatDialog.Cancel3
                    Me.DialogResult = DialogResult.Cancel
                Case RezultatDialog.Cancel4
                    Exit Sub
            End Select
        Else
            OK()
        End If
    End Sub

    Private Sub cboCOR1_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCOR1.SelectionChangeCommitted
        ' The second COR level is filtered to rows whose codCOR matches the selected first-level
        ' value.
        _tblCOR2.DefaultView.RowFilter = "codCOR=" & cboCOR1.SelectedValue.ToString
    End Sub

    Private Sub cboTipUtilaj_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTipUtilaj.SelectionChangeCommitted
        ' "termic" (any case, because of Option Compare Text) maps to litri/ora and any other
        ' non-empty type maps to kWh. An empty type clears the unit.
        txtTipConsum.Text = IIf(cboTipUtilaj.Text = "", "", IIf(cboTipUtilaj.Text = "termic", "litri/ora", "kWh"))
    End Sub

    ''' <summary>
    ''' Both checkboxes share this handler. If either is checked, COR suggestions are rebuilt; only
    ''' when both are clear is the COR filter removed.
    ''' </summary>
    Private Sub ckbSugereazaCAEN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbSugereazaCAEN.CheckedChanged, ckbSugereazaCOR.CheckedChanged
        If ckbSugereazaCAEN.Checked OrElse ckbSugereazaCOR.Checked Then
            sugereazaCOR()
        Else
            _tblCOR.DefaultView.RowFilter = ""
        End If
    End Sub

    ''' <summary>
    ''' Asks clsCodEx for a free code based on the labour name. A returned "0" means no code was
    ''' found, and the box is left empty.
    ''' </summary>
    Private Sub btnCoduriMan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCoduriMan.Click
        Cursor = Cursors.WaitCursor
        If txtDenMan.Text.Length = 0 Then
            MessageBox.Show("Trebuie introdusa denumirea manoperei pentru a cauta un cod disponibil", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            txtCodMan.Text = clsCodEx.getCodEx(txtDenMan.Text, "Manopera")
            If txtCodMan.Text = "0" Then txtCodMan.Clear()
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same lookup as for labour, using the equipment name and the "Utilaj" category; a "0" result
    ''' clears the box.
    ''' </summary>
    Private Sub btnCoduriUt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCoduriUt.Click
        Cursor = Cursors.WaitCursor
        If txtDenUti.Text.Length = 0 Then
            MessageBox.Show("Trebuie introdusa denumirea utilajului pentru a cauta un cod disponibil", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            txtCodUti.Text = clsCodEx.getCodEx(txtDenUti.Text, "Utilaj")
            If txtCodUti.Text = "0" Then txtCodUti.Clear()
        End If
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Same lookup for transport, using the "Transport" category; a "0" result leaves the code box
    ''' empty.
    ''' </summary>
    Private Sub btnCoduriTransp_Click(sender As Object, e As EventArgs) Handles btnCoduriTransp.Click

        Cursor = Cursors.WaitCursor
        If txtDenumireTransport.Text.Length = 0 Then
            MessageBox.Show("Trebuie introdusa denumirea transportului pentru a cauta un cod disponibil", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            txtCodTransport.Text = clsCodEx.getCodEx(txtDenumireTransport.Text, "Transport")
            If txtCodTransport.Text = "0" Then txtCodTransport.Clear()
        End If
        Cursor = Cursors.Default

    End Sub
End Class
