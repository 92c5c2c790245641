' Computes totals over the selected corpDeviz rows and applies the recapitulation indices to them.
' It also wires the toolbar and menus that switch the form between Realizat and Suplimentat modes.
' setValoareTotalaLiniiSelectate fills two parallel accumulators: one from stored row totals, one
' from recipe prices times quantity. setValoareCuRecapitulatieLiniiSeectate copies those into a
' second pair and compounds the recapitulation percentages onto the copies. Each mode button runs
' two click handlers, one for menus and one that reloads the rows, and both refresh
' btnCalculInves. The totals-grid menus save each toggle to the registry and stay open while items
' are clicked.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports DevizD.My.Resources

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds onto the totals the caller passes in rather than resetting them, so the caller must
    ''' supply fresh objects to get totals for this selection alone; only the row counter is reset
    ''' here. Rows whose Nivel differs from nivelCautat are skipped entirely.
    ''' </summary>
    Private Sub setValoareTotalaLiniiSelectate(ByRef totaluriFaraResurseLista As frmCalculSporuri.clsImputValoriCalculSporuri _
                          , ByRef totaluriCuResursaLista As frmCalculSporuri.clsImputValoriCalculSporuri _
                          , ByVal nivelCautat As Long _
                          , ByRef nrArticoleSelectate As Long _
                          , ByRef CantitateArticoleSelectate As Decimal)

        nrArticoleSelectate = 0

        ' The False argument is passed through to getSelectedCorpDevizRows unchanged; only rows at
        ' the requested level are counted and summed below.
        For Each drw As dsDeviz.corpDevizRow In Me.getSelectedCorpDevizRows(False)
            If drw.Nivel = nivelCautat Then
                nrArticoleSelectate += 1
                ' Picks the quantity the recipe prices are multiplied by. In Suplimente mode with
                ' tsbSuplimentat unchecked, and in any other editor type, the quantity is not
                ' assigned, so the value from the previous matching row, or the caller's value for
                ' the first row, is reused.
                If Me._tipEditor = enum_TipEditor.ED_Deviz Then
                    CantitateArticoleSelectate = Optim.getDecimalValue(drw("CntDB"))
                ElseIf Me._tipEditor = enum_TipEditor.ED_Suplimente Then
                    If tsbSuplimentat.Checked = True Then
                        CantitateArticoleSelectate = Optim.getDecimalValue(drw("TotalAdaugat"))
                    End If
                End If

                ' Resource-based totals use the stored per-row totals; slot 4 of PretTotal is not
                ' read.
                With totaluriCuResursaLista
                    ._valoareMateriale += Optim.getDecimalValue(drw("PretTotal1"))
                    ._valoareManopera += Optim.getDecimalValue(drw("PretTotal2"))
                    ._valoareUtilaj += Optim.getDecimalValue(drw("PretTotal3"))
                    ._valoareTRA += Optim.getDecimalValue(drw("PretTotal5"))
                    ._valoareFraht += Optim.getDecimalValue(drw("PretTotal6"))
                    ._valoareSantier += Optim.getDecimalValue(drw("PretTotal7"))
                    ' Stored weight is divided by 1000 before summing, so a row with 2500 adds
                    ' 2.5; the recapitulation weight indices are applied to this scaled figure.
                    ._GreutateMateriale += Optim.getDecimalValue(drw("TotalGreutateMateriale")) / 1000
                    ._OreManopera += Optim.getDecimalValue(drw("TotalOreManopera"))
                End With

                ' Recipe-based totals are unit prices times the chosen quantity, e.g.
                ' Pret1_Reteta_Convertit 12.5 with quantity 4 adds 50 to materials. Weight and
                ' hours get the same increments as in the resource-based list.
                With totaluriFaraResurseLista
                    ._valoareMateriale += Optim.getDecimalValue(drw("Pret1_Reteta_Convertit")) * CantitateArticoleSelectate
                    ._valoareManopera += Optim.getDecimalValue(drw("Pret2_Reteta_Convertit")) * CantitateArticoleSelectate
                    ._valoareUtilaj += Optim.getDecimalValue(drw("Pret3_Reteta_Convertit")) * CantitateArticoleSelectate
                    ._valoareTRA += Optim.getDecimalValue(drw("Pret5_Reteta_Convertit")) * CantitateArticoleSelectate
                    ._valoareFraht += Optim.getDecimalValue(drw("Pret6_Reteta_Convertit")) * CantitateArticoleSelectate
                    ._valoareSantier += Optim.getDecimalValue(drw("Pret7_Reteta_Convertit")) * CantitateArticoleSelectate
                    ._GreutateMateriale += Optim.getDecimalValue(drw("TotalGreutateMateriale")) / 1000
                    ._OreManopera += Optim.getDecimalValue(drw("TotalOreManopera"))
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Expects the FaraRecap pair already filled by setValoareTotalaLiniiSelectate and leaves it
    ''' unchanged. The CuRecap pair is overwritten with a copy and then raised by the recapitulation
    ''' indices. When the deviz has no Recapitulatie row, the CuRecap arguments are set to Nothing,
    ''' so callers must check them before use.
    ''' </summary>
    Private Sub setValoareCuRecapitulatieLiniiSeectate(ByRef totaluriFaraResurseListaFaraRecap As frmCalculSporuri.clsImputValoriCalculSporuri _
                                                     , ByRef totaluriCuResursaListaFaraRecap As frmCalculSporuri.clsImputValoriCalculSporuri _
                                                     , ByRef totaluriFaraResurseListaCuRecap As frmCalculSporuri.clsImputValoriCalculSporuri _
                                                     , ByRef totaluriCuResursaListaCuRecap As frmCalculSporuri.clsImputValoriCalculSporuri)

        'daca are articole selectate, calculeaza si recapitulatia in totalurile selectate 

        Dim adp As Data.SqlClient.SqlDataAdapter = Nothing
        ' The adapter opens and closes the connection itself during Fill.
        adp = New SqlClient.SqlDataAdapter("", _EdDevizDataBaseConnectionString)

        ' Recapitulatie.* must supply the per-level index columns with suffixes _0 to _5. The
        ' Structura surcharges are added here under the _spor suffix so the loop below can treat
        ' them as one more level. The weight and hours surcharge columns are fixed at 0, so the
        ' spor level never adds a weight- or hours-based amount.
        adp.SelectCommand.CommandText = "   SELECT Recapitulatie.* " & vbNewLine & _
                                     "       , ISNULL(Structura.SporMat,0) AS TotalIndiciMaterial_spor" & vbNewLine & _
                                     "       ,                           0 AS TotalIndiciGreutateMaterial_spor" & vbNewLine & _
                                     "       , ISNULL(Structura.SporMan,0) AS TotalIndiciManopera_spor" & vbNewLine & _
                                     "       ,                           0 AS TotalIndiciOreManopera_spor" & vbNewLine & _
                                     "       , ISNULL(Structura.SporUti,0) AS TotalIndiciUtilaj_spor" & vbNewLine & _
                                     "       , ISNULL(Structura.SporTra,0) AS TotalIndiciTransport_spor" & vbNewLine & _
                                     "   FROM Recapitulatie INNER JOIN Deviz ON Recapitulatie.codDeviz=Deviz.codDeviz INNER JOIN Structura ON Deviz.codStructura=Structura.codStructura " & vbNewLine & _
                                     "   WHERE Deviz.codDeviz=" & Me._codDeviz

        Dim dtRecapitulatie As New DataTable
        adp.Fill(dtRecapitulatie)

        ' Only the first returned row is used if the join yields several.
        If dtRecapitulatie.Select.Length > 0 Then
            Dim drwRecapitulatie As DataRow = dtRecapitulatie.Select()(0)

            ' Values are copied field by field before the loop, so the compounding below changes
            ' only the CuRecap totals.
            totaluriFaraResurseListaCuRecap._valoareMateriale = totaluriFaraResurseListaFaraRecap._valoareMateriale
            totaluriFaraResurseListaCuRecap._valoareManopera = totaluriFaraResurseListaFaraRecap._valoareManopera
            totaluriFaraResurseListaCuRecap._valoareUtilaj = totaluriFaraResurseListaFaraRecap._valoareUtilaj
            totaluriFaraResurseListaCuRecap._valoareTRA = totaluriFaraResurseListaFaraRecap._valoareTRA
            totaluriFaraResurseListaCuRecap._valoareFraht = totaluriFaraResurseListaFaraRecap._valoareFraht
            totaluriFaraResurseListaCuRecap._valoareSantier = totaluriFaraResurseListaFaraRecap._valoareSantier
            totaluriFaraResurseListaCuRecap._GreutateMateriale = totaluriFaraResurseListaFaraRecap._GreutateMateriale
            totaluriFaraResurseListaCuRecap._OreManopera = totaluriFaraResurseListaFaraRecap._OreManopera

            totaluriCuResursaListaCuRecap._valoareMateriale = totaluriCuResursaListaFaraRecap._valoareMateriale
            totaluriCuResursaListaCuRecap._valoareManopera = totaluriCuResursaListaFaraRecap._valoareManopera
            totaluriCuResursaListaCuRecap._valoareUtilaj = totaluriCuResursaListaFaraRecap._valoareUtilaj
            totaluriCuResursaListaCuRecap._valoareTRA = totaluriCuResursaListaFaraRecap._valoareTRA
            totaluriCuResursaListaCuRecap._valoareFraht = totaluriCuResursaListaFaraRecap._valoareFraht
            totaluriCuResursaListaCuRecap._valoareSantier = totaluriCuResursaListaFaraRecap._valoareSantier
            totaluriCuResursaListaCuRecap._GreutateMateriale = totaluriCuResursaListaFaraRecap._GreutateMateriale
            totaluriCuResursaListaCuRecap._OreManopera = totaluriCuResursaListaFaraRecap._OreManopera

            Dim sNivel As String
            ' Level -1 becomes the "spor" suffix, so the Structura surcharges are applied first,
            ' then levels 0 through 5 in order. A missing column for any suffix makes the row
            ' indexer throw.
            For indexNivel As Integer = -1 To 5
                sNivel = indexNivel.ToString
                If indexNivel = -1 Then sNivel = "spor"

                ' Each level adds a percentage of the running total, so the levels compound. For
                ' example, materials 1000 with spor 10 becomes 1100, and a level-0 index of 5 then
                ' makes it 1155. The weight and hours indices add a fixed amount per unit of
                ' weight or hours.
                With totaluriFaraResurseListaCuRecap
                    ' Weight and hours are read from the resource-based list for both lists, and
                    ' they are never themselves raised by the indices.
                    ._valoareMateriale += (totaluriFaraResurseListaCuRecap._valoareMateriale * getDecimalValue(drwRecapitulatie("TotalIndiciMaterial_" & sNivel)) / 100) _
                                        + (totaluriCuResursaListaCuRecap._GreutateMateriale * getDecimalValue(drwRecapitulatie("TotalIndiciGreutateMaterial_" & sNivel)))

                    ._valoareManopera += (totaluriFaraResurseListaCuRecap._valoareManopera * getDecimalValue(drwRecapitulatie("TotalIndiciManopera_" & sNivel)) / 100) _
                                        + (totaluriCuResursaListaCuRecap._OreManopera * getDecimalValue(drwRecapitulatie("TotalIndiciOreManopera_" & sNivel)))

                    ._valoareUtilaj += (totaluriFaraResurseListaCuRecap._valoareUtilaj * getDecimalValue(drwRecapitulatie("TotalIndiciUtilaj_" & sNivel)) / 100)

                    ' The transport index is applied to TRA, Fraht and Santier alike.
                    ._valoareTRA += (totaluriFaraResurseListaCuRecap._valoareTRA * getDecimalValue(drwRecapitulatie("TotalIndiciTransport_" & sNivel)) / 100)

                    ._valoareFraht += (totaluriFaraResurseListaCuRecap._valoareFraht * getDecimalValue(drwRecapitulatie("TotalIndiciTransport_" & sNivel)) / 100)

                    ._valoareSantier += (totaluriFaraResurseListaCuRecap._valoareSantier * getDecimalValue(drwRecapitulatie("TotalIndiciTransport_" & sNivel)) / 100)

                End With

                With totaluriCuResursaListaCuRecap
                    ._valoareMateriale += (totaluriCuResursaListaCuRecap._valoareMateriale * getDecimalValue(drwRecapitulatie("TotalIndiciMaterial_" & sNivel)) / 100) _
                                        + (totaluriCuResursaListaCuRecap._GreutateMateriale * getDecimalValue(drwRecapitulatie("TotalIndiciGreutateMaterial_" & sNivel)))

                    ._valoareManopera += (totaluriCuResursaListaCuRecap._valoareManopera * getDecimalValue(drwRecapitulatie("TotalIndiciManopera_" & sNivel)) / 100) _
                                        + (totaluriCuResursaListaCuRecap._OreManopera * getDecimalValue(drwRecapitulatie("TotalIndiciOreManopera_" & sNivel)))

                    ._valoareUtilaj += (totaluriCuResursaListaCuRecap._valoareUtilaj * getDecimalValue(drwRecapitulatie("TotalIndiciUtilaj_" & sNivel)) / 100)

                    ._valoareTRA += (totaluriCuResursaListaCuRecap._valoareTRA * getDecimalValue(drwRecapitulatie("TotalIndiciTransport_" & sNivel)) / 100)

                    ._valoareFraht += (totaluriCuResursaListaCuRecap._valoareFraht * getDecimalValue(drwRecapitulatie("TotalIndiciTransport_" & sNivel)) / 100)

                    ._valoareSantier += (totaluriCuResursaListaCuRecap._valoareSantier * getDecimalValue(drwRecapitulatie("TotalIndiciTransport_" & sNivel)) / 100)

                End With
            Next
        Else
            ' These are ByRef parameters, so the caller's variables become Nothing.
            totaluriFaraResurseListaCuRecap = Nothing
            totaluriCuResursaListaCuRecap = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Both this handler and tsbRealizat_FillCD_Click run on each click of tsbRealizat. This one
    ''' shows the Realizat visibility menus, hides the price and surcharge menus, and disables
    ''' deleting and moving rows.
    ''' </summary>
    Private Sub tsbRealizat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRealizat.Click
        tsbRealizat.Checked = True
        tsbSuplimentat.Checked = False

        tsmi_Vizibilitate_Ofertat.Visible = True
        tsmi_Vizibilitate_RenuntatAnterior.Visible = True
        tsmi_Vizibilitate_Renuntat.Visible = True
        tsmi_Vizibilitate_RealizatAnterior.Visible = True
        tsmi_Vizibilitate_Realizat.Visible = True
        tsmi_Vizibilitate_Nerealizat.Visible = True
        tsmi_Vizibilitate_Suplimentat.Visible = False

        ' The visibility menu items are set before the row filter and column visibility are
        ' recomputed.
        Me.setRowFilter()
        Me.formatComponenteVizibilitate()

        tsmi_Vizibilitate_SporConsumContainer.Visible = False
        tsmi_Vizibilitate_PretUnitarFaraSpor.Visible = False
        tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer.Visible = False
        tsmi_Vizibilitate_IndexContainer.Visible = False
        tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer.Visible = False
        tsmi_Vizibilitate_PretUnitarCuSpor.Visible = False
        tsmi_Vizibilitate_PretTotal.Visible = False

        DeleteToolStripMenuItem.Enabled = False
        ctmStergArticol.Enabled = False
        tsb___Stergere.Enabled = False
        tsb___MoveUp.Enabled = False
        tsmiMoveUp.Enabled = False
        tsb___MoveDown.Enabled = False
        tsmiMoveDown.Enabled = False

        Me.ActiveazaButonCalculInversDecont()
    End Sub
    ''' <summary>
    ''' Second handler for the same click; it reloads the rows through fillCorpDeviz with True and
    ''' an empty second argument.
    ''' </summary>
    Private Sub tsbRealizat_FillCD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRealizat.Click
        tsbRealizat.Checked = True
        tsbSuplimentat.Checked = False
        fillCorpDeviz(True, "")
        Me.ActiveazaButonCalculInversDecont()
    End Sub

    ''' <summary>
    ''' Mirror of tsbRealizat_Click for Suplimentat mode. It swaps the menus and re-enables deleting
    ''' and moving rows, so the two handlers must be kept in step when a menu item is added.
    ''' </summary>
    Private Sub tsbSuplimentat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSuplimentat.Click
        tsbRealizat.Checked = False
        tsbSuplimentat.Checked = True

        tsmi_Vizibilitate_Ofertat.Visible = False
        tsmi_Vizibilitate_RenuntatAnterior.Visible = False
        tsmi_Vizibilitate_Renuntat.Visible = False
        tsmi_Vizibilitate_RealizatAnterior.Visible = False
        tsmi_Vizibilitate_Realizat.Visible = False
        tsmi_Vizibilitate_Nerealizat.Visible = False
        tsmi_Vizibilitate_Suplimentat.Visible = True

        Me.setRowFilter()
        Me.formatComponenteVizibilitate()

        tsmi_Vizibilitate_SporConsumContainer.Visible = True
        tsmi_Vizibilitate_PretUnitarFaraSpor.Visible = True
        tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer.Visible = True
        tsmi_Vizibilitate_IndexContainer.Visible = True
        tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer.Visible = True
        tsmi_Vizibilitate_PretUnitarCuSpor.Visible = True
        tsmi_Vizibilitate_PretTotal.Visible = True

        DeleteToolStripMenuItem.Enabled = True
        ctmStergArticol.Enabled = True
        tsb___Stergere.Enabled = True
        tsb___MoveUp.Enabled = True
        tsmiMoveUp.Enabled = True
        tsb___MoveDown.Enabled = True
        tsmiMoveDown.Enabled = True

        Me.ActiveazaButonCalculInversDecont()
    End Sub
    ''' <summary>
    ''' Second handler for tsbSuplimentat.Click, reloading the rows in the same way as
    ''' tsbRealizat_FillCD_Click.
    ''' </summary>
    Private Sub tsbSuplimentat_FillCD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSuplimentat.Click
        tsbRealizat.Checked = False
        tsbSuplimentat.Checked = True
        fillCorpDeviz(True, "")
        Me.ActiveazaButonCalculInversDecont()
    End Sub
    ''' <summary>
    ''' btnCalculInves is shown and usable only when tsbRealizat is unchecked.
    ''' </summary>
    Private Sub ActiveazaButonCalculInversDecont()
        btnCalculInves.Visible = Not tsbRealizat.Checked
        btnCalculInves.Enabled = Not tsbRealizat.Checked
    End Sub
    ''' <summary>
    ''' Toggles the clicked row type and saves its state under the Linii registry subkey, keyed by
    ''' the item's text. It then rebuilds the totals row filter from every checked item. Every item
    ''' in this menu must be a ToolStripMenuItem, since both the clicked item and the loop variable
    ''' are cast to that type.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaLinii_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsTotaluriAfiseazaLinii.ItemClicked

        Dim itm As ToolStripMenuItem = CType(e.ClickedItem, ToolStripMenuItem)
        itm.Checked = Not itm.Checked

        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(Me._tipEditor) & "\Linii", itm.Text) = itm.Checked

        ' The filter starts with FALSE and ORs one equality per checked item. With no items
        ' checked, the filter hides every totals row. With items A and B checked it becomes "FALSE
        ' OR col='A' OR col='B'".
        Dim rFilter As String = "FALSE "
        For Each menuItem As ToolStripMenuItem In cmsTotaluriAfiseazaLinii.Items
            If menuItem.Checked = True Then
                ' Only checked items reach this line, so the IIf always yields "=". Single quotes
                ' in the text are doubled so the item text stays one string literal in the filter.
                rFilter &= " OR " & dgvTotaluri.Columns(0).DataPropertyName & IIf(menuItem.Checked, "=", "<>").ToString & "'" & menuItem.Text.Replace("'", "''") & "'"
            End If
        Next

        dvwTotaluri.RowFilter = rFilter

    End Sub
    ''' <summary>
    ''' Each item's Tag must hold the DataGridViewColumn it controls. The column is shown only when
    ''' the item is both checked and enabled, and the state is saved under the Coloane subkey.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaColoane_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsTotaluriAfiseazaColoane.ItemClicked
        Dim itm As ToolStripMenuItem = CType(e.ClickedItem, ToolStripMenuItem)
        itm.Checked = Not itm.Checked
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(Me._tipEditor) & "\Coloane", itm.Text) = itm.Checked

        CType(itm.Tag, DataGridViewColumn).Visible = CBool(itm.Checked And itm.Enabled)
    End Sub
    ''' <summary>
    ''' Shared by both totals menus. It cancels the close caused by clicking an item, so several
    ''' lines or columns can be toggled in one opening.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaLinii_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsTotaluriAfiseazaLinii.Closing, cmsTotaluriAfiseazaColoane.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The menu handlers below differ only in the frmCalculSporuri.TipSporireValori mode they pass.
    ''' </summary>
    Private Sub tsmiCalculeazaSporuriCantitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculeazaSporuriCantitate.Click
        CalculeazaSporuri(frmCalculSporuri.TipSporireValori.CalculSporCantitati)
    End Sub
    Private Sub tsmiCalculeazaSporuriPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculeazaSporuriPret.Click
        CalculeazaSporuri(frmCalculSporuri.TipSporireValori.CalculSporPreturi)
    End Sub
    Private Sub tsmiCalculeazaIndexConsum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculeazaIndexConsum.Click
        CalculeazaSporuri(frmCalculSporuri.TipSporireValori.IndexareConsumuriResurseArticol)
    End Sub
    Private Sub tsmiCalculeazaIndexCantitateArticole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculeazaIndexCantitateArticole.Click
        CalculeazaSporuri(frmCalculSporuri.TipSporireValori.IndexareCantitateArticol)
    End Sub

    ''' <summary>
    ''' Removal is offered only for the quantity and price surcharge modes; the two indexing modes
    ''' have no matching removal handler.
    ''' </summary>
    Private Sub tsmiEliminaSporuriCantitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEliminaSporuriCantitate.Click
        EliminaSporuri(frmCalculSporuri.TipSporireValori.CalculSporCantitati)
    End Sub
    Private Sub tsmiEliminaSporuriPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEliminaSporuriPret.Click
        EliminaSporuri(frmCalculSporuri.TipSporireValori.CalculSporPreturi)
    End Sub

End Class
