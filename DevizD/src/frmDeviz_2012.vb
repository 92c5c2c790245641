' Partial form code that recalculates an updated settlement value, reads the structure code of the
' open Deviz or Decont, and opens price-list windows. Recapitulation handlers pick a recap from
' the combo or a dialog, and can save the current recap and its indices as a new record inside one
' SQL transaction. Grid column choices, widths and panel heights are written to the registry under
' LocatieRegistriSetari. Recipe rows can be shown or hidden for selected lines. Grid edits first
' call SetCurrentRowLiniiSelectateGridPunctUndo and end with addUndoPoint, so each step can be
' undone.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.FormatareControale
Imports GarneTo
Imports System.Management
Imports System.Runtime.InteropServices
Imports Kennedy.ManagedHooks
Imports DevizD.DevizGeneral
Imports DevizD.General
Imports DevizD.Preturi
Imports CommonControls
Imports PMClase
Imports GarneTo.Utilitare.FunctiiGenerale
Imports GarneTo.ControaleComune.ControaleGenerale
Imports System.Threading.Thread

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region " Evenimentere Capitole "
    ''' <summary>
    ''' Runs while any of the five percentage boxes changes. The result starts from the realised
    ''' value and is scaled by the difference that matches _tipDecont: with Realizat 1000 and a 5
    ''' percent difference it becomes 1000 * 1.05 = 1050. For any other _tipDecont the result stays
    ''' equal to Realizat. Only the box for the active type affects the result.
    ''' </summary>
    Private Sub txtActualizareRealizat_ProcentActualizare_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizareRealizat.ValoareInModificare, txtActualizarePolinDiferenta.ValoareInModificare, txtActualizareEuroDiferentaCurs.ValoareInModificare, txtActualizarePretFermDiferentaTotal.ValoareInModificare, txtActualizareCAENDiferentaTotal.ValoareInModificare
        txtActualizareValoareDecont.Valoare = txtActualizareRealizat.Valoare

        ' Each case reads a different difference box, so editing a box that belongs to another
        ' type still fires this handler but leaves the result unchanged.
        Select Case _tipDecont
            Case enum_tipDecont.ActualizareCursEuro
                txtActualizareValoareDecont.Valoare = txtActualizareValoareDecont.Valoare * (1 + txtActualizareEuroDiferentaCurs.Valoare / 100)

            Case enum_tipDecont.ActualizarePolinomiala
                txtActualizareValoareDecont.Valoare = txtActualizareValoareDecont.Valoare * (1 + txtActualizarePolinDiferenta.Valoare / 100)

            Case enum_tipDecont.ActualizareCAEN
                txtActualizareValoareDecont.Valoare = txtActualizareValoareDecont.Valoare * (1 + txtActualizareCAENDiferentaTotal.Valoare / 100)

            Case enum_tipDecont.PretFerm
                txtActualizareValoareDecont.Valoare = txtActualizareValoareDecont.Valoare * (1 + txtActualizarePretFermDiferentaTotal.Valoare / 100)
        End Select

    End Sub
    Private Function getCodStructura() As Long

        Dim CN As New SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)

        ' Queries the Decont table by _codDecont when the editor is a Decont; for any other editor
        ' type it queries Deviz by _codDeviz.
        Dim strSelect As String = "   SELECT codStructura    FROM " + IIf(Me._tipEditor = enum_TipEditor.Decont, "Decont", "Deviz").ToString _
                                  + "   WHERE " + IIf(Me._tipEditor = enum_TipEditor.Decont, "codDecont=" & Me._codDecont, "codDeviz=" & Me._codDeviz).ToString

        ' The connection is passed unopened to utilDB.executeScalar, and the single codStructura
        ' value comes back as the result.
        Dim codStructura As Long = utilDB.executeScalar(strSelect, CN)

        Return codStructura

    End Function

    Private Function getCodStructuraSursa() As Long

        Dim CN As New SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)

        ' Same query as getCodStructura, but keyed by the source codes _codDecontSursa or
        ' _codDevizSursa.
        Dim strSelect As String = "   SELECT codStructura    FROM " + IIf(Me._tipEditor = enum_TipEditor.Decont, "Decont", "Deviz").ToString _
                                  + "   WHERE " + IIf(Me._tipEditor = enum_TipEditor.Decont, "codDecont=" & Me._codDecontSursa, "codDeviz=" & Me._codDevizSursa).ToString

        Dim codStructura As Long = utilDB.executeScalar(strSelect, CN)

        Return codStructura

    End Function

    ''' <summary>
    ''' The old price base and the 2012 price base are checked separately, so when both settings are
    ''' on, both list windows open.
    ''' </summary>
    Private Sub openListePreturi(ByVal tip As enum_pornireInitialaListeResurse)
        If SetariFormatare.Activeaza_Baza_Pret_vechi Then
            Dim cn As New SqlConnection(Me._EdDevizDataBaseConnectionString)
            Dim codStructura As Long = getCodStructura()
            Dim codStructuraSursa As Long
            ' Builds the same query as getCodStructuraSursa inline, with the branches written in
            ' reverse order; the table and key chosen are the same.
            Dim strSelect As String = "   SELECT codStructura    FROM " + IIf(Me._tipEditor = enum_TipEditor.Deviz, "Deviz", "Decont").ToString + _
                         "   WHERE " + IIf(Me._tipEditor = enum_TipEditor.Deviz, "codDeviz=" & Me._codDevizSursa, "codDecont=" & Me._codDecontSursa).ToString
            codStructuraSursa = utilDB.executeScalar(strSelect, cn)


            ' Only a Decont runs these ModifPrDec calls before the list opens; each branch passes
            ' a different pair of "Decontare"/"Ofertare" labels depending on which price set the
            ' list starts from.
            If Me._tipEditor = enum_TipEditor.Decont Then
                Select Case tip
                    Case enum_pornireInitialaListeResurse.Deviz ' Se folosesc preturi salvate la ofertare
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "Decontare", "")
                    Case enum_pornireInitialaListeResurse.Decont ' Se folosesc preturi salvate la decontare
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "", "Ofertare")
                    Case enum_pornireInitialaListeResurse.RE_Deviz ' Se folosesc preturi salvate la ofertare
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "Decontare", "")
                    Case enum_pornireInitialaListeResurse.decontDinOfertare
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "Ofertare", "")
                End Select
            End If


            ' Show is not modal, so the calls after it run as soon as the window appears, not when
            ' the user closes it.
            Dim frmEdPrec As frmLista = frmLista.getInstance(codStructura, codStructuraSursa, Me, Me._tipEditor, tip, Me._EdDevizDataBaseConnectionString, Me._doarInCitire)
            frmEdPrec.MdiParent = Me.MdiParent
            frmEdPrec.BringToFront()
            frmEdPrec.Show()


            ' Second round of ModifPrDec calls, again only for a Decont. For Deviz and RE_Deviz
            ' two calls are made in sequence; for decontDinOfertare a third call follows only when
            ' _tipDecont is ActualizareCAEN.
            If Me._tipEditor = enum_TipEditor.Decont Then
                Select Case tip
                    Case enum_pornireInitialaListeResurse.Deviz ' Se folosesc preturi salvate la ofertare
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "", "Decontare")
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "Ofertare", "")
                    Case enum_pornireInitialaListeResurse.RE_Deviz ' Se folosesc preturi salvate la ofertare
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "", "Decontare")
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "Ofertare", "")
                    Case enum_pornireInitialaListeResurse.Decont ' Se folosesc preturi salvate la decontare
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "Ofertare", "Decontare")
                    Case enum_pornireInitialaListeResurse.decontDinOfertare ' Se folosesc preturi salvate la decontare
                        utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "", "Ofertare")
                        If Me._tipDecont = enum_tipDecont.ActualizareCAEN Then
                            utilEdDev.ModifPrDec(Me._EdDevizDataBaseConnectionString, Me._codDecont.ToString, Me._codDeviz.ToString, "Ofertare", "Decontare")
                        End If
                End Select
            End If
            ' Reloads the estimate body after the price changes, still only on the old price-base
            ' path.
            fillCorpDeviz(False, "")
        End If

        If SetariFormatare.Activeaza_Alfa_Baza_Pret_2012 Then
            ' The 2012 list gets a fresh structure code from the database, not the value read
            ' above.
            Dim frmEdPrec_2012 As frmLista_2012 = frmLista_2012.getInstanceEditorDeviz(getCodStructura(), Me._doarInCitire, Me)
            frmEdPrec_2012.MdiParent = Me.MdiParent
            frmEdPrec_2012.BringToFront()
            ' Records an intermediate time mark before the 2012 list window is shown.
            frmWinDocBase.frmCronometru_timpIntermediar("initializare devize")
            frmEdPrec_2012.Show()
        End If

    End Sub

#End Region

#Region " Recapitulatii - Preluat din Capitole "

    ''' <summary>
    ''' A negative SelectedIndex means nothing is chosen, and the handler then does nothing.
    ''' Otherwise the current rows are stored for undo, the recap indices are loaded, the recap is
    ''' saved, the form is marked as needing a save, and an undo point is added.
    ''' </summary>
    Private Sub cmbRecap_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.cmbRecap.SelectedIndex >= 0 Then
            SetCurrentRowLiniiSelectateGridPunctUndo()
            FillIndiciRecap()
            saveRecap()
            SetSaveRequired = True
            addUndoPoint("Scimbare recapitulatie")
        End If
    End Sub

    ''' <summary>
    ''' The recap to load comes from one of two places. It starts as the one selected in cmbRecap,
    ''' found in _dtRecapitulatie by AutoNr. A level-2 node picked in the dialog's tree overrides
    ''' it, using that node's codNod minus 200000000. FillRecap runs only if one of the two gave a
    ''' recap.
    ''' </summary>
    Private Sub btnRecapitulatii_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecapitulatiiEdit.Click, tsmiSelecteazaRecap.Click
        Dim frmRec As New frmRecapitulatii

        If frmRec.ShowDialog = DialogResult.OK Then
            Dim recapCurenta As dsDeviz.RecapitulatiiRow = _dtRecapitulatie.FindByAutoNr(Optim.getLongValue(cmbRecap.SelectedValue))
            Dim areRecap As Boolean = recapCurenta IsNot Nothing
            Dim codRecap As Long = 0
            If areRecap Then codRecap = recapCurenta.codRecapitulatie
            ' Nodes at any other level are ignored, so picking a collection node keeps the combo's
            ' recap.
            If (Not frmRec.trvColectiiRecapitulatii.SelectedDataSourceNode Is Nothing) AndAlso CType(frmRec.trvColectiiRecapitulatii.SelectedDataSourceNode, System.Windows.Forms.TreeNode).Level = 2 Then
                codRecap = frmRec.trvColectiiRecapitulatii.SelectedDataSourceNode.codNod - 200000000
                areRecap = True
            End If
            If areRecap Then
                FillRecap(codRecap)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Saves the indices now in _dtIndiciRecapitulatie as a new recap. The rename dialog gets every
    ''' existing Recapitulatii row so it can check the chosen Denumire against the existing names.
    ''' All inserts share one transaction.
    ''' </summary>
    Private Sub tsmiSalveazaRecapitulatieCa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSalveazaRecapitulatieCa.Click
        Dim dtDenumiriExistente As New DataTable()
        Dim dadaptDenumiriExistente As New SqlDataAdapter("SELECT * FROM Recapitulatii", _EdDevizDataBaseConnectionString)
        dadaptDenumiriExistente.Fill(dtDenumiriExistente)

        Dim frmSchimbaDenumire As New msgSchimbaDenumire(dtDenumiriExistente, "Denumire", "Introduceti denumirea noua a recapitulatiei", "")
        If frmSchimbaDenumire.ShowDialog = DialogResult.OK Then


            Dim cn As New SqlConnection(_EdDevizDataBaseConnectionString)
            cn.Open()
            Dim tran As SqlTransaction = cn.BeginTransaction
            Try

                ' The new recap code is obtained from clsGetCod on the same connection and
                ' transaction as the inserts.
                Dim codRecapitulatie As Long = New clsGetCod("Recapitulatii", "codRecapitulatie", cn, tran).getCodMax
                ' The recap goes into the lowest collection code above zero.
                Dim codColectie As Long = Optim.getLongValue(executeScalar("SELECT MIN (codColectie) FROM ColectiiRecapitulatii WHERE codColectie > 0", cn, tran), 1)


                ' Single quotes in the name are doubled so the text literal stays intact; Tip is
                ' always written as 0.
                Dim sqlstr As String = _
                "	INSERT INTO Recapitulatii" + vbCrLf + _
                "		(" + vbCrLf + _
                "			  codColectie" + vbCrLf + _
                "			, codRecapitulatie" + vbCrLf + _
                "			, Denumire" + vbCrLf + _
                "			, Tip" + vbCrLf + _
                "		)" + vbCrLf + _
                "	VALUES" + vbCrLf + _
                "		(" + vbCrLf + _
                "			  " + CStr(codColectie) + vbCrLf + _
                "			, " + CStr(codRecapitulatie) + vbCrLf + _
                "			, '" + Replace(frmSchimbaDenumire.Denumire, "'", "''") + "'" + vbCrLf + _
                "			, " + CStr(0) + vbCrLf + _
                "		)"

                executeNonQuery(sqlstr, cn, tran)

                ' Indices are processed in Nivel then Pozitie order, so any new
                ' IndiciRecapitulatii codes are obtained in that order.
                For Each rowIndiceCoeficient As dsIndiciRecapitulatii.IndiciCoeficientiRow In _
                    _dtIndiciRecapitulatie.Select("", "Nivel, Pozitie")


                    ' An existing index is reused when its Denumire matches and its Tip equals
                    ' Nivel minus 1. Each Aplicat flag that is set adds a LIKE condition on its
                    ' digit; unset flags add none, so an index with extra digits in Aplicat also
                    ' matches.
                    sqlstr = _
                    "   SELECT codIndice" + vbCrLf + _
                    "	FROM IndiciRecapitulatii" + vbCrLf + _
                    "	WHERE Denumire='" + Replace(rowIndiceCoeficient.Denumire.Trim, "'", "''") + "'" + vbCrLf + _
                    "	    AND Tip=" + (rowIndiceCoeficient.Nivel - 1).ToString + vbCrLf + _
                    "	    " + _
                    IIf(rowIndiceCoeficient.AplicatMaterial, "        AND Aplicat LIKE '%1%'".Trim, "").ToString + vbCrLf + _
                    "	    " + _
                    IIf(rowIndiceCoeficient.AplicatManopera, "        AND Aplicat LIKE '%2%'".Trim, "").ToString + vbCrLf + _
                    "	    " + _
                    IIf(rowIndiceCoeficient.AplicatUtilaj, "          AND Aplicat LIKE '%3%'".Trim, "").ToString + vbCrLf + _
                    "	    " + _
                    IIf(rowIndiceCoeficient.AplicatTransport, "       AND Aplicat LIKE '%4%'".Trim, "").ToString + vbCrLf + _
                    "	    " + _
                    IIf(rowIndiceCoeficient.AplicatGreutateMaterial, "AND Aplicat LIKE '%5%'".Trim, "").ToString + vbCrLf + _
                    "	    " + _
                    IIf(rowIndiceCoeficient.AplicatOreManopera, "     AND Aplicat LIKE '%6%'".Trim, "").ToString


                    Dim codIndice As Long
                    ' The same query is first wrapped in COUNT so an empty result is told apart
                    ' from a found code; when several rows match, executeScalar returns the
                    ' codIndice of the first one.
                    If Optim.getIntegerValue(utilDB.executeScalar("SELECT COUNT(*) FROM (" + sqlstr + ") AS XXX", cn, tran)) > 0 Then
                        codIndice = Optim.getLongValue(utilDB.executeScalar(sqlstr, cn, tran))
                    Else
                        codIndice = New clsGetCod("IndiciRecapitulatii", "codIndice", cn, tran).getCodMax


                        ' Aplicat is the digits of the set flags joined in order, for example
                        ' Material and Utilaj give "13". codCategorie is capped at 4, so Nivel 5
                        ' stores 4 while Tip stores "4" (Nivel minus 1).
                        sqlstr = _
                        "	INSERT INTO  IndiciRecapitulatii" + vbCrLf + _
                        "		(" + vbCrLf + _
                        "			  Aplicat" + vbCrLf + _
                        "			, codCategorie" + vbCrLf + _
                        "			, CodIndice" + vbCrLf + _
                        "			, Denumire" + vbCrLf + _
                        "			, Tip" + vbCrLf + _
                        "		)" + vbCrLf + _
                        "	VALUES" + vbCrLf + _
                        "		(" + vbCrLf + _
                        "			  '" + _
                        IIf(rowIndiceCoeficient.AplicatMaterial, "        1", "").ToString.Trim + _
                        IIf(rowIndiceCoeficient.AplicatManopera, "        2", "").ToString.Trim + _
                        IIf(rowIndiceCoeficient.AplicatUtilaj, "          3", "").ToString.Trim + _
                        IIf(rowIndiceCoeficient.AplicatTransport, "       4", "").ToString.Trim + _
                        IIf(rowIndiceCoeficient.AplicatGreutateMaterial, "5", "").ToString.Trim + _
                        IIf(rowIndiceCoeficient.AplicatOreManopera, "     6", "").ToString.Trim + _
                    "'" + vbCrLf + _
                        "			, " + IIf(rowIndiceCoeficient.Nivel > 3, 4, rowIndiceCoeficient.Nivel).ToString + vbCrLf + _
                        "			, " + CStr(codIndice) + vbCrLf + _
                        "			, '" + Replace(rowIndiceCoeficient.Denumire, "'", "''") + "'" + vbCrLf + _
                        "			, '" + (rowIndiceCoeficient.Nivel - 1).ToString + "'" + vbCrLf + _
                        "		)"

                        executeNonQuery(sqlstr, cn, tran)

                    End If

                    ' Pozitie "2.5" is stored as 2 * 100 + 5 = 205; a Pozitie without a dot fails
                    ' here and aborts the whole save. Valoare goes through VirgulaInPunctDec
                    ' before being written into the SQL text.
                    sqlstr = _
                    "	INSERT INTO Link_Recapitulatii_IndiciRecapitulatii" + vbCrLf + _
                    "		(" + vbCrLf + _
                    "			  CodIndice" + vbCrLf + _
                    "			, CodRecapitulatie" + vbCrLf + _
                    "			, Pozitie" + vbCrLf + _
                    "			, TipValoare" + vbCrLf + _
                    "			, Valoare" + vbCrLf + _
                    "		)" + vbCrLf + _
                    "	VALUES" + vbCrLf + _
                    "		(" + vbCrLf + _
                    "			  " + CStr(codIndice) + vbCrLf + _
                    "			, " + CStr(codRecapitulatie) + vbCrLf + _
                    "			, " + CStr(CInt(rowIndiceCoeficient.Pozitie.Split(CChar("."))(0)) * 100 + CInt(rowIndiceCoeficient.Pozitie.Split(CChar("."))(1))) + vbCrLf + _
                    "			, '" + Replace(rowIndiceCoeficient.TipValoare, "'", "''") + "'" + vbCrLf + _
                    "			, " + utilDB.VirgulaInPunctDec(rowIndiceCoeficient.Valoare) + vbCrLf + _
                    "		)"


                    executeNonQuery(sqlstr, cn, tran)

                Next


                ' Once Commit succeeds, the Rollback in Finally fails and the empty Catch absorbs
                ' it. If any step before Commit throws, the same Rollback undoes every insert and
                ' the exception continues up to the caller.
                tran.Commit()
            Finally
                Try
                    tran.Rollback()
                Catch
                End Try
                ' The connection is closed on both paths, after the rollback attempt.
                cn.Close()
            End Try

        End If

    End Sub

#End Region

#Region " CMS Coloane Corp Deviz "

    ''' <summary>
    ''' Closes the menu, then writes the column layout to the registry under the Coloane subkey. The
    ''' saved values are each enabled item's check state, each visible column's width, the header
    ''' height and the header display choice. Since CInt(True) is -1 in Visual Basic, checked items
    ''' are stored as -1 and unchecked ones as 0.
    ''' </summary>
    Private Sub tsmiSalvareZecimale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSalvareSetariColoane.Click
        Me.cmsColoaneCorpDeviz.Close()

        For Each itemComun As ToolStripMenuItem In getItemuriCMSColoaneCorpDeviz()
            ' Disabled items are skipped, so any value stored for them earlier stays in the
            ' registry.
            If itemComun.Enabled Then
                clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari + "\Coloane", itemComun.Tag.ToString() + "_Bifat") = CInt(itemComun.Checked)
            End If
        Next

        For Each column As DataGridViewColumn In Me.dgvCorpDeviz.Columns
            ' Only visible columns write a width, keyed by DataPropertyName, so hidden columns
            ' keep any width saved earlier.
            If column.Visible Then
                clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari + "\Coloane", column.DataPropertyName + "_Latime") = column.Width
            End If
        Next

        clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari + "\Coloane", "InaltimeCapTabel") = Me.dgvCorpDeviz.ColumnHeadersHeight
        clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari + "\Coloane", "Afiseaza denumiri cap de tabel") = tscmbTipAfisareCapTabel.SelectedIndex

        ' The panel heights go in the main settings key, not the Coloane subkey. The totals height
        ' uses a separate key for Decont and for Deviz, so each editor type keeps its own layout.
        clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "InaltimeRecapitulatiiDeviz") = panRecap.Height
        If Me._tipEditor = enum_TipEditor.Decont Then
            clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "InaltimeTotaluriDecont") = panTotaluri.Height
        Else
            clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "InaltimeTotaluriDeviz") = panTotaluri.Height
        End If
    End Sub

    ''' <summary>
    ''' Flattens the menu to the top-level items plus their direct sub-items; separators and other
    ''' non-menu items are skipped, and deeper submenu levels are not collected.
    ''' </summary>
    Private Function getItemuriCMSColoaneCorpDeviz() As List(Of ToolStripMenuItem)


        Dim listaItemuri As New List(Of ToolStripMenuItem)
        For Each itemComun As ToolStripItem In cmsColoaneCorpDeviz.Items
            If TypeOf itemComun Is ToolStripMenuItem Then
                listaItemuri.Add(CType(itemComun, ToolStripMenuItem))

                For Each itemComunCollection As ToolStripMenuItem In getSubItemuriCmsColoaneCorpDeviz(CType(itemComun, ToolStripMenuItem))
                    listaItemuri.Add(itemComunCollection)
                Next

            End If
        Next

        Return listaItemuri

    End Function

    Private Function getSubItemuriCmsColoaneCorpDeviz(ByVal item As ToolStripMenuItem) As List(Of ToolStripMenuItem)

        Dim listaItemuri As New List(Of ToolStripMenuItem)
        For Each itemComun As ToolStripItem In item.DropDownItems
            If TypeOf itemComun Is ToolStripMenuItem Then
                listaItemuri.Add(CType(itemComun, ToolStripMenuItem))
            End If
        Next

        Return listaItemuri
    End Function

    Private Sub tsmiExpandareReteta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExpandareReteta.Click
        ExpandeazaArtcoleSelectate(True)
    End Sub

    Private Sub tsmiRestrangereReteta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRestrangereReteta.Click
        ExpandeazaArtcoleSelectate(False)
    End Sub

    ''' <summary>
    ''' Sets XpnDB on the selected rows whose Tip is 0; rows of any other Tip are left as they are.
    ''' The current rows are stored first so the undo point added at the end covers this change.
    ''' </summary>
    Private Sub ExpandeazaArtcoleSelectate(ByVal expandat As Boolean)
        SetCurrentRowLiniiSelectateGridPunctUndo()

        ' The flag is raised around the row edits and cleared in Finally, so it cannot stay set if
        ' an assignment throws.
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            Dim corpDevizRows As dsDeviz.corpDevizRow

            For Each corpDevizRows In getSelectedCorpDevizRows(False)
                If corpDevizRows.Tip = 0 Then
                    corpDevizRows.XpnDB = expandat
                End If
            Next
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        ' The undo text differs for showing and hiding the recipe.
        If expandat Then
            addUndoPoint("Afisare reteta articole in deviz")
        Else
            addUndoPoint("Ascundere reteta articole in deviz")
        End If
    End Sub

#End Region

End Class
