' Configures a multi-tab resource editor and carries out its actions according to the mode held in
' _sursa. MySetup first colours the window, the tab pages and every input control. It then sets
' how the code fields accept input and calls the configuration routine for the current mode.
' paginaAnterioara, paginaUrmatoare and ok branch on the same _sursa value, so _sursa must be set
' before MySetup runs and must not change afterwards. salveazaCa saves the material tab as a new
' record through a stored procedure, after a chain of validators, including verificaUM and
' verificaCodEx, has passed.
Option Compare Text

Imports GarneTo

Partial Public Class WizAdaugModifResurse
    Inherits Form

#Region "Proprietati&Metode"
    ''' <summary>
    ''' Runs the steps in a fixed order: shared styling, then code-field masks, then the
    ''' mode-specific configuration. A routine called in the last step can therefore override any
    ''' colour or mask set earlier. A _sursa value with no Case below gets only the shared styling
    ''' and masks.
    ''' </summary>
    Private Sub MySetup()
        ' Moves the panel to the top of its container's z-order so sibling controls cannot draw
        ' over it.
        pnlTop.BringToFront()
        BackColor = Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie

        ' Each tab page takes the window background, while the input controls set below take the
        ' separate editable background.
        For Each tb As TabPage In tabResurse.TabPages
            tb.BackColor = Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Next

        ' Input controls on every tab use the editable background, including the fields whose
        ' names end in 1 and the combo boxes.
        txtDenMatTeh.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtGreutate.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtFraht.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        cboMonedaFraht.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretRef.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtCod.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtCantitatea.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        tbDenMatOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        tbCodExMatOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        tbPrRefMatOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        txtDenMan.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretMan.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtRetetaMan.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtCodMan.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        txtPretMan1.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtRetetaMan1.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        txtDenUti.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtConsum.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtTipConsum.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretUti.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtRetetaUti.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtCodUti.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretManPeOra.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtAlteCheltPeOra.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        txtPretUti1.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtRetetaUti1.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        tbDenUtOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        tbConsumUtOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        tbTipConsumUtOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        tbPretUtOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        tbCodExUtOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        tbPretManUtOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        tbAltePretUtOferta.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        txtDenumireTransport.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretTransport.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtCodTransport.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretTrManPeOra.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtTrAlteCheltPeOra.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtConsumTr.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtRetetaTra.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        txtPretTransport1.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtDenMijlTran.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtCapacitate.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtVitMedMijlTran.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        cboTipMijlTran.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretMijlTran.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtConsumMijTr.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretManMijTran.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtAlteCheltMijTran.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        txtPretMijlTran1.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        txtSimbolEchipament.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtDenEchip.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        cboUMechip.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        cboFisaTehnica.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        cboFurnizor.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretEchip.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtRetetaEchip.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtPretEchipManPeOra.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtEchipAlteCheltPeOra.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        txtPretEchip1.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtRetetaEchip1.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        cboFurnizor1.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        ' verificaCodEx checks txtCod with IsNumeric only when alphanumeric codes are not allowed,
        ' matching the mask chosen here.
        If Utilitare.SetariFormatare.PermiteSimboluriAlfanumerice Then
            ' With alphanumeric codes allowed, all six code fields take the free mask and are
            ' left-aligned. This covers the material, labour, machine and transport fields and the
            ' two offer fields.
            txtCod.Masked = Utilitare.TextBoxMasca.Mask.Libera

            txtCod.TextAlign = HorizontalAlignment.Left

            tbCodExMatOferta.Masked = Utilitare.TextBoxMasca.Mask.Libera

            tbCodExMatOferta.TextAlign = HorizontalAlignment.Left

            txtCodMan.Masked = Utilitare.TextBoxMasca.Mask.Libera

            txtCodMan.TextAlign = HorizontalAlignment.Left

            txtCodUti.Masked = Utilitare.TextBoxMasca.Mask.Libera

            txtCodUti.TextAlign = HorizontalAlignment.Left


            tbCodExUtOferta.Masked = Utilitare.TextBoxMasca.Mask.Libera

            tbCodExUtOferta.TextAlign = HorizontalAlignment.Left

            txtCodTransport.Masked = Utilitare.TextBoxMasca.Mask.Libera

            txtCodTransport.TextAlign = HorizontalAlignment.Left
        Else
            ' Without alphanumeric codes, the same six fields take the number mask and are
            ' right-aligned. This matches the IsNumeric check in verificaCodEx.
            txtCod.Masked = Utilitare.TextBoxMasca.Mask.Numar

            txtCod.TextAlign = HorizontalAlignment.Right

            tbCodExMatOferta.Masked = Utilitare.TextBoxMasca.Mask.Numar

            tbCodExMatOferta.TextAlign = HorizontalAlignment.Right

            txtCodMan.Masked = Utilitare.TextBoxMasca.Mask.Numar

            txtCodMan.TextAlign = HorizontalAlignment.Right

            txtCodUti.Masked = Utilitare.TextBoxMasca.Mask.Numar

            txtCodUti.TextAlign = HorizontalAlignment.Right


            tbCodExUtOferta.Masked = Utilitare.TextBoxMasca.Mask.Numar

            tbCodExUtOferta.TextAlign = HorizontalAlignment.Right

            txtCodTransport.Masked = Utilitare.TextBoxMasca.Mask.Numar

            txtCodTransport.TextAlign = HorizontalAlignment.Right
        End If

        ' Several modes share one configuration routine. For example, addmaterial and
        ' addmateriallista both call configFormAdaugareMaterial, and addutilaj and addutilajlista
        ' both call configFormAddUtilaj.
        Select Case _sursa
            Case enum_Sursa.addechipament
                configFormAdaugareEchipament()

            ' Uses the same setup as addechipament and then hides btnAdauga, so this mode differs
            ' only in that button.
            Case enum_Sursa.addechipamentlistaechipatasata
                configFormAdaugareEchipament()

                btnAdauga.Visible = False

            Case enum_Sursa.modifechipament
                configFormModifEchipament()

            ' Uses the plain equipment-edit setup plus the cbModificaSurse checkbox; ok sends this
            ' mode to modificaEchipamentSurse instead of modificaEchipament.
            Case enum_Sursa.modifechipamentlistaechipatasata
                configFormModifEchipament()
                cbModificaSurse.Visible = True

            ' These three modes share one setup, but ok saves addpretutilajlistapreturi with
            ' adaugaPretUtilajListaPreturi rather than adaugaPretUtilaj.
            Case enum_Sursa.addpretutilajlista, enum_Sursa.addpretutilaj, enum_Sursa.addpretutilajlistapreturi
                configFormAddPretUtilajLista()

            Case enum_Sursa.modifpretutilajlista, enum_Sursa.modifpretutilaj
                configFormModifPretUtilajLista()

            ' Both modes share one setup here, and ok also sends both to adaugaPretEchipament.
            Case enum_Sursa.addpretechipament, enum_Sursa.addpretechipamentlistatasata
                configFormAdaugarePretEchipament()

            Case enum_Sursa.modifpretechipament
                configFormModificarePretEchipament()

            Case enum_Sursa.addmanopera
                configFormAdaugareManopera()

            Case enum_Sursa.modifmanopera
                configFormModificareManopera()

            Case enum_Sursa.addpretmanopera, enum_Sursa.addpretmanoperalistapreturi
                configFormAdaugaPretManopera()

            Case enum_Sursa.modifpretmanopera
                configFormModifPretManopera()

            Case enum_Sursa.addutilaj
                configFormAddUtilaj()

            Case enum_Sursa.modifutilaj
                configFormModificareUtilaj()

            Case enum_Sursa.addmijloctransport
                configFormAddMijlocDeTransport()

            Case enum_Sursa.modifmijloctransport
                configFormModifMijlTransport()

            Case enum_Sursa.addpretmijloctransport
                configFormAdaugaPretMijlTransport()

            Case enum_Sursa.modifpretmijloctransport
                configFormModifPretMijlTransport()

            ' This mode has its own setup routine, and ok saves it with
            ' modificaPretEchipamentAtasat.
            Case enum_Sursa.modifpretechipamlistaatasata
                configFormModifPretEchipamListaAtasata()

            Case enum_Sursa.addtransport
                configFormAddTransport()

            Case enum_Sursa.modiftransport
                configFormModificareTransport()

            Case enum_Sursa.addprettransport
                configFormAddPretTransport()

            Case enum_Sursa.modifprettransport
                configFormModifPretTransport()

            Case enum_Sursa.addmaterial
                configFormAdaugareMaterial()

            Case enum_Sursa.modifmaterial
                configFormModificareMaterial()

            Case enum_Sursa.modifmaterialoferta
                configFormModificareMaterialOferta()

            Case enum_Sursa.modifutilajoferta
                configFormModificareUtilajOferta()

            Case enum_Sursa.addmateriallista
                configFormAdaugareMaterial()

            Case enum_Sursa.addutilajlista
                configFormAddUtilaj()

            Case enum_Sursa.addmaterialoferta
                configFormAdaugareMatOferta()

            Case enum_Sursa.addutilajoferta
                configFormAdaugareUtOferta()

        End Select
    End Sub

    ''' <summary>
    ''' Handles only add-type modes. Any modif mode, and any add mode not listed, matches no Case,
    ''' so the Back action does nothing for them.
    ''' </summary>
    Private Sub paginaAnterioara()
        Select Case _sursa
            ' addpretechipament goes back through the equipment routine, while
            ' addpretechipamentlistatasata is not listed and so gets no Back action.
            Case enum_Sursa.addechipament, enum_Sursa.addechipamentlistaechipatasata, enum_Sursa.addpretechipament
                paginaAnterioaraAdaugareEchipament()

            ' addutilaj shares the Back routine of the machine-price modes.
            Case enum_Sursa.addpretutilajlista, enum_Sursa.addpretutilaj, enum_Sursa.addpretutilajlistapreturi, enum_Sursa.addutilaj
                paginaAnteriaoaraAddPretUtilajLista()

            Case enum_Sursa.addmanopera, enum_Sursa.addpretmanopera, enum_Sursa.addpretmanoperalistapreturi
                paginaAnterioaraAddManopera()

            Case enum_Sursa.addmijloctransport, enum_Sursa.addpretmijloctransport
                paginaAnterioaraAddMijlTran()

            Case enum_Sursa.addtransport, enum_Sursa.addprettransport
                paginaAnterioaraTransport()

        End Select
    End Sub

    ''' <summary>
    ''' Handles a smaller set than paginaAnterioara. addpretutilajlistapreturi and
    ''' addpretmanoperalistapreturi are absent here, so Next does nothing in those modes even though
    ''' Back does.
    ''' </summary>
    Private Sub paginaUrmatoare()
        Select Case _sursa
            ' The equipment modes are matched with an empty body, so Next does nothing for them.
            Case enum_Sursa.addechipament, enum_Sursa.addechipamentlistaechipatasata, enum_Sursa.addpretechipament

            Case enum_Sursa.addpretutilajlista, enum_Sursa.addpretutilaj, enum_Sursa.addutilaj
                paginaUrmatoareAddPretUtilaj()

            Case enum_Sursa.addmanopera, enum_Sursa.addpretmanopera
                paginaUrmatoareAddManopera()

            Case enum_Sursa.addmijloctransport, enum_Sursa.addpretmijloctransport
                paginaUrmatoareAddMijlTran()

            Case enum_Sursa.addtransport, enum_Sursa.addprettransport
                paginaUrmatoareTransport()

        End Select
    End Sub

    ''' <summary>
    ''' Sends the OK action to one save routine per mode. Every add routine that takes a flag
    ''' receives True here. A mode with no Case saves nothing.
    ''' </summary>
    Private Sub ok()
        Select Case _sursa
            ' The attached-list equipment mode saves through the same routine as the plain add.
            Case enum_Sursa.addechipament, enum_Sursa.addechipamentlistaechipatasata
                adaugaEchipament(True)

            Case enum_Sursa.modifechipament
                modificaEchipament()

            Case enum_Sursa.modifechipamentlistaechipatasata
                modificaEchipamentSurse()

            Case enum_Sursa.addpretutilajlista, enum_Sursa.addpretutilaj
                adaugaPretUtilaj()

            Case enum_Sursa.modifpretutilajlista, enum_Sursa.modifpretutilaj
                modificaPretUtilaj()

            Case enum_Sursa.addpretechipament, enum_Sursa.addpretechipamentlistatasata
                adaugaPretEchipament()

            Case enum_Sursa.modifpretechipament
                modificaPretEchipament()

            Case enum_Sursa.addmanopera
                adaugaManopera(True)

            Case enum_Sursa.modifmanopera
                modificaManopera()

            Case enum_Sursa.addpretmanopera
                adaugaPretManopera()

            Case enum_Sursa.modifpretmanopera
                modificaPretManopera()

            Case enum_Sursa.addutilaj
                adaugaUtilaj(True)

            Case enum_Sursa.modifutilaj
                modificaUtilaj()

            Case enum_Sursa.addmijloctransport
                adaugaMijlocTransport(True)

            Case enum_Sursa.modifmijloctransport
                modificaMijlocTransport()

            Case enum_Sursa.addpretmijloctransport
                adaugaPretMijlocTransport()

            Case enum_Sursa.modifpretmijloctransport
                modificaPretMijlocTransport()

            ' The list-price variants have their own save routines, even though their setup in
            ' MySetup is shared with other price modes.
            Case enum_Sursa.addpretutilajlistapreturi
                adaugaPretUtilajListaPreturi()

            Case enum_Sursa.addpretmanoperalistapreturi
                adaugaPretManoperaListaPreturi()

            Case enum_Sursa.modifpretechipamlistaatasata
                modificaPretEchipamentAtasat()

            Case enum_Sursa.addtransport
                addTransport(True)

            Case enum_Sursa.modiftransport
                modificaTransport()

            Case enum_Sursa.addprettransport
                addPretTransport()

            Case enum_Sursa.modifprettransport
                modificaPretTransport()

            ' addmaterial and addmateriallista both save through salveazaMaterialNouLista(True),
            ' matching their shared setup.
            Case enum_Sursa.addmaterial
                salveazaMaterialNouLista(True)

            Case enum_Sursa.addmaterialoferta
                salveazaMaterialOferta(True)

            Case enum_Sursa.addutilajoferta
                salveazaUtilajOferta(True)

            Case enum_Sursa.modifmaterialoferta
                salveazaModificariOferta()

            Case enum_Sursa.modifutilajoferta
                salveazaModificariUtOferta()

            Case enum_Sursa.modifmaterial
                modificaMaterial()

            Case enum_Sursa.addmateriallista
                salveazaMaterialNouLista(True)

            ' addutilajlista saves like addutilaj, matching its shared setup.
            Case enum_Sursa.addutilajlista
                adaugaUtilaj(True)

        End Select
    End Sub

    ''' <summary>
    ''' Checks run left to right and AndAlso stops at the first failure. Only the validators up to
    ''' that point set or clear their ErrorProvider messages. verificaCodEx receives False, so the
    ''' code is checked against every existing row and a code already in use by any record blocks
    ''' the save.
    ''' </summary>
    Private Sub salveazaCa()
        If verificaDenumire(txtDenMatTeh, False) AndAlso _
            verificaCAEN(cboCAEN) AndAlso _
            verificaUM() AndAlso _
            verificaGreutate() AndAlso _
            verificaFraht() AndAlso _
            verificaCodEx(False) Then

            ' The command is created outside the Try, so the Finally block can always reach its
            ' connection.
            Dim com As SqlClient.SqlCommand = Utilitare.utilDB.createSProcCommand("addMaterialTehnologicNouLista")
            Try
                ' Any parameters left on the command are removed before this call's set is added.
                com.Parameters.Clear()

                ' The new key comes from clsGetCod while the parameters are being built.
                ' SalvareCod runs only after the connection has opened and just before the
                ' procedure executes. If the open fails, SalvareCod is never reached.
                com.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = New Utilitare.clsGetCod("MaterialTehnologic", "codMaterial").getCod
                com.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = txtDenMatTeh.Text
                ' Price and currency come from the form's _pret and _Moneda fields rather than
                ' from a text box. FormatareNumar's result is converted to Double, and a value
                ' that cannot be converted throws inside the Try.
                com.Parameters.Add("@Pret", SqlDbType.Float).Value = CType(Utilitare.Optim.FormatareNumar(_pret), Double)
                com.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = _Moneda
                ' Each number passes through Double before reaching the Float parameter, so it
                ' keeps the precision of the Float column.
                com.Parameters.Add("@Greutate", SqlDbType.Float).Value = CType(Utilitare.Optim.FormatareNumar(txtGreutate.Text), Double)
                com.Parameters.Add("@Fraht", SqlDbType.Float).Value = CType(Utilitare.Optim.FormatareNumar(txtFraht.Text), Double)
                com.Parameters.Add("@MonedaFraht", SqlDbType.VarChar, 255).Value = cboMonedaFraht.Text
                ' SelectedValue is turned into a string and then into an Integer. For example, a
                ' selected value of 4520 becomes the Int parameter 4520. verificaCAEN has already
                ' run before this point.
                com.Parameters.Add("@codCAEN", SqlDbType.Int).Value = CType(cboCAEN.SelectedValue.ToString, Integer)
                ' codCPSA is always sent as 0 by this routine.
                com.Parameters.Add("@codCPSA", SqlDbType.Int).Value = 0
                com.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = txtCod.Text
                com.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = cboUMMatTeh.Text
                ' IIf yields the boxed value 1 or 0, which the Bit parameter stores as true or
                ' false.
                com.Parameters.Add("@Vagonabil", SqlDbType.Bit).Value = IIf(ckbVagonabil.Checked = True, 1, 0)

                com.Connection.Open()
                Utilitare.clsGetCod.SalvareCod()

                ' Stores the first column of the first row the procedure returns.
                ' verificaCodEx(True) later uses this value to leave the current record out of the
                ' duplicate search.
                _codResursa = com.ExecuteScalar

                ' When Modificare is set, the form closes with OK. Otherwise it stays open and the
                ' parent refreshes its CAEN materials table. The parent grid is refilled only if
                ' it has no rows.
                If Modificare Then
                    DialogResult = Windows.Forms.DialogResult.OK
                    Close()
                Else
                    parinte.filltblMaterialeCAEN()

                    If parinte.dgvResurse.Rows.Count = 0 Then parinte.fillGrid()
                End If
            Catch ex As Exception
                ' Conversion, connection and procedure errors all end here. The message is shown
                ' and the form stays open with its input unchanged.
                MsgBox(ex.Message)
            Finally
                ' Runs after both success and failure. SqlConnection.Close does not throw when the
                ' connection was never opened.
                com.Connection.Close()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' An empty code is accepted without a database lookup. A code that is present must be numeric
    ''' unless alphanumeric codes are allowed, and must not already exist in MaterialTehnologic.codEx.
    ''' </summary>
    Private Function verificaCodEx(ByVal faraAsta As Boolean) As Boolean
        ' An empty code skips every check and falls through to clearing the error and returning
        ' True.
        If txtCod.Text <> "" Then
            ' The numeric test applies only when alphanumeric codes are off. For example, "12A"
            ' fails here and the query is never run.
            If Not Utilitare.SetariFormatare.PermiteSimboluriAlfanumerice AndAlso Not IsNumeric(txtCod.Text) Then
                ErrorProvider1.SetError(txtCod, "Trebuie sa introduceti un numar intreg!")

                Return False
            Else
                Try
                    ' Single quotes are doubled so the text stays one SQL literal. For example,
                    ' A'1 becomes codEx='A''1'.
                    Dim sel As String = "SELECT COUNT(*) FROM MaterialTehnologic WHERE codEx='" & txtCod.Text.Replace("'", "''") & "'"

                    ' When faraAsta is True, the record being edited is excluded, so it can keep
                    ' its own code. For example, with _codResursa 57 the filter becomes AND
                    ' codMaterial<>57. salveazaCa passes False, so no row is excluded.
                    If faraAsta Then
                        sel &= " AND codMaterial<>" & _codResursa
                    End If

                    ' The count is converted to Integer. Any value above zero means another row
                    ' already holds the code.
                    Dim verif As Integer = Utilitare.utilDB.executeScalar(sel)

                    If verif > 0 Then
                        ErrorProvider1.SetError(txtCod, "Codul produsului exista deja in baza de date!")
                        Return False
                    End If
                Catch ex As Exception
                    ' A failed lookup rejects the code, so an unchecked code is never accepted.
                    ErrorProvider1.SetError(txtCod, "Nu se poate testa daca exista codul in baza de date!")

                    Return False
                End Try
            End If
        End If

        ' Clears any message from an earlier failed attempt. This also happens when the code is
        ' empty.
        ErrorProvider1.SetError(txtCod, "")
        Return True
    End Function

    ''' <summary>
    ''' Only a chosen list item counts. A SelectedIndex of -1, meaning no item is selected, sets the
    ''' error and returns False.
    ''' </summary>
    Private Function verificaUM() As Boolean
        If cboUMMatTeh.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboUMMatTeh, "Trebuie sa alegeti o UM!")

            Return False
        Else
            ErrorProvider1.SetError(cboUMMatTeh, "")

            Return True
        End If
    End Function

#End Region

End Class
