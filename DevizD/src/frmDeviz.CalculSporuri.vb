' Part of frmDeviz: it applies percentage increases (sporuri) and indexing to the selected
' estimate rows, removes them again, and runs the toolbar search. CalculeazaSporuri checks for
' existing values and may clear them, then fills four accumulator objects and passes them to the
' frmCalculSporuri dialog. It then writes the dialog's percentages into the _dtCorpDeviz rows
' under each top selected row. Every bulk edit sets two guard fields that a Finally block clears
' again, then recalculates through tsbtnCalcul_Click and adds an undo point. Option Compare Text
' makes string tests such as Sursa = "D" case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo
Imports GarneTo.CommonControlsSharp

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "declarari variabile"
#Region "Save"
#End Region

#End Region

    ''' <summary>
    ''' Applies one kind of increase, chosen by tip, to the selected rows and their descendants. The
    ''' editor test works because AndAlso binds tighter than OrElse: it runs for editor type 1, or
    ''' for type 2 only while tsbSuplimentat is checked.
    ''' </summary>
    Private Sub CalculeazaSporuri(ByVal tip As frmCalculSporuri.TipSporireValori)
        ' Starts at 100 so the first selected row lowers it. After the loop it holds the smallest
        ' Nivel in the selection. With nothing selected it stays 100, and the later level filter
        ' then matches no selected row.
        Dim nivelSelectie As Int64 = 100

        If _tipEditor = 1 OrElse _tipEditor = 2 AndAlso tsbSuplimentat.Checked Then
            Dim sporExistent As Boolean = False
            ' One pass both finds the shallowest selected level and detects whether any selected
            ' row already has a nonzero value in slots 1 to 4 of the column family chosen by tip.
            For Each drSel As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(False)
                If drSel.Nivel < nivelSelectie Then nivelSelectie = drSel.Nivel
                For i As Integer = 1 To 4
                    If tip = frmCalculSporuri.TipSporireValori.CalculSporCantitati Then
                        sporExistent = sporExistent Or Not Optim.getDecimalValue(drSel("SporDB" & i)) = 0
                    ElseIf tip = frmCalculSporuri.TipSporireValori.CalculSporPreturi Then
                        sporExistent = sporExistent Or Not Optim.getDecimalValue(drSel("IdxDB" & i)) = 0
                    End If
                Next
            Next

            If sporExistent Then
                ' The two EdDevRenuntatDepasit settings are passed together with a
                ' remember-the-answer caption. Only Yes is handled; any other answer keeps the
                ' existing values, and the new percentages are then compounded onto them further
                ' down.
                Select Case MessageBoxCheckReference.Show(SetAplVolatile.EdDevRenuntatDepasit.bifat, _
                                                          SetAplVolatile.EdDevRenuntatDepasit.rezultat, _
                                                          "Reține răspunsul și aplică-l de fiecare dată!", _
                                                          "La articolele selectate există deja sporuri atașate." & vbCrLf & _
                                                          "În contiunare puteți elimina sporurile anterioare sau le puteți păstra." & vbCrLf & vbCrLf & _
                                                          "Eliminați sporurile existente?", _
                                                          "Mesajul de la spor deviz", _
                                                          MessageBoxButtons.YesNo)
                    Case System.Windows.Forms.DialogResult.Yes
                        Try
                            ' Called before any row changes, so that the undo point added after
                            ' the recalculation covers this clearing.
                            SetCurrentRowLiniiSelectateGridPunctUndo()
                            ' Both guard fields stay set only while the rows are rewritten. The
                            ' Finally block below clears them even if an assignment throws.
                            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
                            _modificareExternaAlteLiniiSporIndex = False

                            For Each drSel As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(False)
                                ' Runs to 7 because price indexing also uses IdxDB7. Quantity
                                ' increases use only SporDB1 to SporDB4, and IdxDB5 and IdxDB6 are
                                ' never touched. Only the selected rows themselves are cleared,
                                ' not their descendants.
                                For i As Integer = 1 To 7
                                    If tip = frmCalculSporuri.TipSporireValori.CalculSporCantitati Then
                                        If i <= 4 Then
                                            drSel("SporDB" & i) = 0
                                        End If
                                    ElseIf tip = frmCalculSporuri.TipSporireValori.CalculSporPreturi Then
                                        If i <= 4 Or i = 7 Then
                                            drSel("IdxDB" & i) = 0
                                        End If
                                    End If
                                Next
                            Next

                            ' Recalculates the estimate right after clearing, so the totals
                            ' gathered next for the dialog already exclude the removed increases.
                            tsbtnCalcul_Click(Nothing, Nothing)

                            addUndoPoint("Eliminare sporuri articole")
                        Finally
                            _modificareExternaAlteLiniiSporIndex = False
                            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
                        End Try
                End Select
            End If

            ' These hold the selection's type, its line total and four amount accumulators, all
            ' zero-initialised. The two setValoare calls below fill them from the selection at
            ' level nivelSelectie.
            Dim tipSelectie As Int64 = 0
            Dim totalLinieSelectata As Decimal = 0
            Dim resurseSelectate As New frmCalculSporuri.clsImputValoriCalculSporuri(0, 0, 0, 0, 0, 0, 0, 0)
            Dim resurseSelectateNecategorisite As New frmCalculSporuri.clsImputValoriCalculSporuri(0, 0, 0, 0, 0, 0, 0, 0)
            Dim recapitulatieDebursari As New frmCalculSporuri.clsImputValoriCalculSporuri(0, 0, 0, 0, 0, 0, 0, 0)
            Dim recapitulatieArticoleSimple As New frmCalculSporuri.clsImputValoriCalculSporuri(0, 0, 0, 0, 0, 0, 0, 0)

            setValoareTotalaLiniiSelectate(resurseSelectateNecategorisite, resurseSelectate, nivelSelectie, tipSelectie, totalLinieSelectata)

            setValoareCuRecapitulatieLiniiSeectate(resurseSelectate, resurseSelectateNecategorisite, _
                                                   recapitulatieDebursari, recapitulatieArticoleSimple)

            ' _ProcentTVA and the original tip go to the dialog together with the totals. The
            ' percentages read after OK (SporMaterial, SporManopera, and so on) come from this
            ' instance.
            Dim frm As frmCalculSporuri = frmCalculSporuri.getInstance(resurseSelectate, _
                                                                       resurseSelectateNecategorisite, _
                                                                       recapitulatieDebursari, _
                                                                       recapitulatieArticoleSimple, _
                                                                       _ProcentTVA, tip, tipSelectie, totalLinieSelectata)

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Keeps the requested kind, because tip can be switched for a single row further
                ' down and is restored from this copy at the end of each iteration.
                Dim tipSporire As frmCalculSporuri.TipSporireValori = tip
                Try
                    SetCurrentRowLiniiSelectateGridPunctUndo()
                    _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
                    _modificareExternaAlteLiniiSporIndex = True
                    ' The dialog's choice is stored in _SetareSporResurseDinLista only while the
                    ' edits run. The outer Finally sets it back to True.
                    _SetareSporResurseDinLista = frm.SporesteResurseDinLista

                    ' Only the selected rows at the shallowest level are processed. A selected
                    ' descendant already falls inside its ancestor's filter, so processing it
                    ' again would compound its percentage twice.
                    Dim linieSelectataNivel As New List(Of dsDeviz.corpDevizRow)
                    For Each drSel As dsDeviz.corpDevizRow In Me.getSelectedCorpDevizRows(False)
                        If drSel.Nivel = nivelSelectie Then
                            linieSelectataNivel.Add(drSel)
                        End If
                    Next

                    Try
                        For Each drSel As dsDeviz.corpDevizRow In linieSelectataNivel
                            ' Builds a DataTable.Select filter that matches the row itself and
                            ' every deeper row sharing its Poz_/CR_ path. Example: Nivel 2 with
                            ' Poz_0=3, CR_0=5, Poz_1=1, CR_1=7 gives "Nivel>=2 AND Poz_0=3 AND
                            ' CR_0=5 AND Poz_1=1 AND  CR_1=7".
                            Dim filtruTipRS As String = "Nivel>=" & drSel.Nivel
                            ' When the dialog says list resources are not to be increased, rows
                            ' with Sursa 'L' are left out of the filter.
                            If Not frm.SporesteResurseDinLista Then
                                filtruTipRS &= " AND Sursa <> 'L'"
                            End If
                            For i As Integer = 0 To drSel.Nivel - 1
                                filtruTipRS &= " AND Poz_" & i & "=" & Optim.getLongValue(drSel("Poz_" & i))
                                filtruTipRS &= " AND  CR_" & i & "=" & Optim.getLongValue(drSel("CR_" & i))
                            Next

                            ' For a row with Sursa "D", a request to index resource consumption
                            ' becomes quantity indexing of that row itself. The change lasts only
                            ' for this iteration.
                            If drSel.Sursa = "D" Then
                                If tip = frmCalculSporuri.TipSporireValori.IndexareConsumuriResurseArticol Then
                                    tip = frmCalculSporuri.TipSporireValori.IndexareCantitateArticol
                                End If
                            End If

                            Select Case tip
                                Case frmCalculSporuri.TipSporireValori.CalculSporCantitati
                                    If Not drSel.IsPretUnitarTransportSantierGrupResursaNull Then
                                        With drSel
                                            ' The row's own site-transport unit price is scaled by
                                            ' the site transport percentage, but only when it is
                                            ' not null.
                                            .PretUnitarTransportSantierGrupResursa = .PretUnitarTransportSantierGrupResursa * _
                                                    (1 + frm.SporTransport_Santier / 100)
                                        End With
                                    End If

                                    For Each dr As dsDeviz.corpDevizRow In _dtCorpDeviz.Select(filtruTipRS)
                                        ' Compounds the new percentage onto the stored one instead
                                        ' of adding it: ((1 + old/100) * (1 + new/100) - 1) * 100.
                                        ' Example: old 10, new 5 gives 1.10 * 1.05 = 1.155, stored
                                        ' as 15.5.
                                        dr.SporDB1 = (((1 + Optim.getDecimalValue(dr("SporDB1")) / 100) * (1 + frm.SporMaterial / 100)) - 1) * 100
                                        dr.SporDB2 = (((1 + Optim.getDecimalValue(dr("SporDB2")) / 100) * (1 + frm.SporManopera / 100)) - 1) * 100
                                        dr.SporDB3 = (((1 + Optim.getDecimalValue(dr("SporDB3")) / 100) * (1 + frm.SporUtilaj / 100)) - 1) * 100
                                        ' Slot 4 is compounded only for Tip 4 rows, using the TRA
                                        ' transport percentage. Other row types keep their
                                        ' SporDB4.
                                        If dr.Tip = 4 Then
                                            dr.SporDB4 = (((1 + Optim.getDecimalValue(dr("SporDB4")) / 100) * (1 + frm.SporTransport_TRA / 100)) - 1) * 100
                                        End If
                                    Next
                                Case frmCalculSporuri.TipSporireValori.CalculSporPreturi
                                    For Each dr As dsDeviz.corpDevizRow In _dtCorpDeviz.Select(filtruTipRS)
                                        dr.IdxDB1 = (((1 + Optim.getDecimalValue(dr("IdxDB1")) / 100) * (1 + frm.SporMaterial / 100)) - 1) * 100
                                        dr.IdxDB2 = (((1 + Optim.getDecimalValue(dr("IdxDB2")) / 100) * (1 + frm.SporManopera / 100)) - 1) * 100
                                        dr.IdxDB3 = (((1 + Optim.getDecimalValue(dr("IdxDB3")) / 100) * (1 + frm.SporUtilaj / 100)) - 1) * 100
                                        If dr.Tip = 4 Then
                                            ' Slot 4 or 7 is chosen per row. Tip 4 uses the TRA
                                            ' percentage in IdxDB4. Tip 0 with Sursa "A" uses the
                                            ' site transport percentage in IdxDB7. Every other row
                                            ' uses the freight percentage in IdxDB4.
                                            dr.IdxDB4 = (((1 + Optim.getDecimalValue(dr("IdxDB4")) / 100) * (1 + frm.SporTransport_TRA / 100)) - 1) * 100
                                        ElseIf dr.Tip = 0 And dr.Sursa = "A" Then
                                            dr.IdxDB7 = (((1 + Optim.getDecimalValue(dr("IdxDB7")) / 100) * (1 + frm.SporTransport_Santier / 100)) - 1) * 100
                                        Else
                                            dr.IdxDB4 = (((1 + Optim.getDecimalValue(dr("IdxDB4")) / 100) * (1 + frm.SporTransport_Fraht / 100)) - 1) * 100
                                        End If
                                    Next
                                ' Scales the consumption amounts of the resources under the
                                ' selected row, not their percentage columns.
                                Case frmCalculSporuri.TipSporireValori.IndexareConsumuriResurseArticol
                                    If Not drSel.IsPretUnitarTransportSantierGrupResursaNull Then
                                        With drSel
                                            .PretUnitarTransportSantierGrupResursa = .PretUnitarTransportSantierGrupResursa * _
                                                    (1 + frm.SporTransport_Santier / 100)
                                        End With
                                    End If

                                    ' Replaces the earlier filter. Strict Nivel > keeps the
                                    ' selected row out, Tip IN (1,2,3,4) keeps only resource rows,
                                    ' and there is no Sursa test, so list resources are included
                                    ' whatever the dialog says.
                                    filtruTipRS = "Tip IN (1,2,3,4) AND Nivel > " & drSel.Nivel
                                    For i As Integer = 0 To drSel.Nivel - 1
                                        filtruTipRS &= " AND Poz_" & i & " = " & drSel("Poz_" & i).ToString
                                        filtruTipRS &= " AND  CR_" & i & " =  " & drSel("CR_" & i).ToString
                                    Next


                                    Dim DBValoare As String = "cntDB"
                                    ' Amounts are read from and written to AdDB instead of cntDB
                                    ' under the same editor condition that admitted this method.
                                    If _tipEditor = 2 AndAlso tsbSuplimentat.Checked Then DBValoare = "AdDB"
                                    For Each dr As dsDeviz.corpDevizRow In _dtCorpDeviz.Select(filtruTipRS)
                                        ' Zero amounts are skipped. Each nonzero amount is
                                        ' multiplied by 1 + p/100, with p chosen by resource type.
                                        ' Example: cntDB 5 with SporManopera 10 becomes 5.5.
                                        If Not Optim.getDecimalValue(dr(DBValoare)) = 0 Then
                                            Select Case dr.Tip
                                                Case 1
                                                    dr(DBValoare) = Optim.getDecimalValue(dr(DBValoare)) * (1 + frm.SporMaterial / 100)
                                                Case 2
                                                    dr(DBValoare) = Optim.getDecimalValue(dr(DBValoare)) * (1 + frm.SporManopera / 100)
                                                Case 3
                                                    dr(DBValoare) = Optim.getDecimalValue(dr(DBValoare)) * (1 + frm.SporUtilaj / 100)
                                                Case 4
                                                    If dr.Tip = 4 Then
                                                        dr(DBValoare) = Optim.getDecimalValue(dr(DBValoare)) * (1 + frm.SporTransport_TRA / 100)
                                                    End If
                                            End Select
                                        End If
                                    Next

                                ' Scales the selected row's own amount, using the descendant
                                ' resources only to find a resource type.
                                Case frmCalculSporuri.TipSporireValori.IndexareCantitateArticol
                                    Dim DBValoare As String = "cntDB"
                                    If _tipEditor = 2 AndAlso tsbSuplimentat.Checked Then DBValoare = "AdDB"

                                    filtruTipRS = "Tip IN (1,2,3,4) AND Nivel > " & drSel.Nivel
                                    For i As Integer = 0 To drSel.Nivel - 1
                                        filtruTipRS &= " AND Poz_" & i & " = " & drSel("Poz_" & i).ToString
                                        filtruTipRS &= " AND  CR_" & i & " =  " & drSel("CR_" & i).ToString
                                    Next
                                    Dim drSelRes As dsDeviz.corpDevizRow() = _dtCorpDeviz.Select(filtruTipRS)
                                    ' Defaults to type 1 and takes the Tip of the first descendant
                                    ' resource that Select returns, if there is any.
                                    Dim TipRS As enum_TipResursaSelectat = 1
                                    If drSelRes.Length > 0 Then TipRS = drSelRes(0).Tip

                                    ' A zero amount is left alone, so no factor is applied to it.
                                    If Not Optim.getDecimalValue(drSel(DBValoare)) = 0 Then
                                        If drSel.Sursa = "D" Then
                                            ' This is true only for a Sursa "D" row that was
                                            ' switched from consumption indexing above. Such a row
                                            ' gets the type-specific percentage; SporTransport,
                                            ' not the TRA value, applies to type 4.
                                            If tipSporire = frmCalculSporuri.TipSporireValori.IndexareConsumuriResurseArticol Then

                                                Select Case TipRS
                                                    Case 1 To 4
                                                        Select Case TipRS
                                                            Case 1
                                                                drSel(DBValoare) = Optim.getDecimalValue(drSel(DBValoare)) * (1 + frm.SporMaterial / 100)
                                                            Case 2
                                                                drSel(DBValoare) = Optim.getDecimalValue(drSel(DBValoare)) * (1 + frm.SporManopera / 100)
                                                            Case 3
                                                                drSel(DBValoare) = Optim.getDecimalValue(drSel(DBValoare)) * (1 + frm.SporUtilaj / 100)
                                                            Case 4
                                                                drSel(DBValoare) = Optim.getDecimalValue(drSel(DBValoare)) * (1 + frm.SporTransport / 100)
                                                        End Select
                                                End Select
                                                ' Exit Select leaves the outer Select Case tip, so a
                                                ' switched row never also gets the
                                                ' ValoareIndexareCantitate factor below.
                                                Exit Select
                                            End If
                                        End If
                                        ' Every other case multiplies by the dialog's factor
                                        ' directly. Example: 5 * 1.2 = 6.
                                        drSel(DBValoare) = Optim.getDecimalValue(drSel(DBValoare)) * frm.ValoareIndexareCantitate
                                    End If
                            End Select
                            ' Restores the requested kind so that the next selected row starts
                            ' from the original value.
                            tip = tipSporire
                        Next

                    Finally
                        _modificareExternaAlteLiniiSporIndex = False
                        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
                    End Try
                    ' Recalculation and the undo point run only when the row loop finished without
                    ' an exception. The guard fields are cleared either way.
                    tsbtnCalcul_Click(Nothing, Nothing)
                    addUndoPoint("Calcul invers articole selectate")
                Finally
                    ' Puts back the default that the dialog value replaced during these edits.
                    _SetareSporResurseDinLista = True
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the increase values of tip's family on top-level rows and on any Tip 0 row with Sursa
    ''' "A". It works only in editor type 1.
    ''' </summary>
    Private Sub EliminaSporuri(ByVal tip As frmCalculSporuri.TipSporireValori)
        Dim nivelSelectie As Int64 = 1

        If _tipEditor = 1 Then
            SetCurrentRowLiniiSelectateGridPunctUndo()
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
            _modificareExternaAlteLiniiSporIndex = False
            Try
                Dim linieSelectataNivel As New List(Of dsDeviz.corpDevizRow)
                For Each drSel As dsDeviz.corpDevizRow In Me.getSelectedCorpDevizRows(False)
                    ' And binds tighter than Or, so a row qualifies at level 1, or, at any level,
                    ' when it has Sursa "A" and Tip 0. Descendants are not cleared.
                    If drSel.Nivel = nivelSelectie Or drSel.Sursa = "A" And drSel.Tip = 0 Then
                        linieSelectataNivel.Add(drSel)
                    End If
                Next

                ' Any tip other than the two increase kinds changes no rows, but still triggers
                ' the recalculation and the undo point.
                For Each drSel As dsDeviz.corpDevizRow In linieSelectataNivel
                    Select Case tip
                        Case frmCalculSporuri.TipSporireValori.CalculSporCantitati
                            With drSel
                                .SporDB1 = Decimal.Zero
                                .SporDB2 = Decimal.Zero
                                .SporDB3 = Decimal.Zero
                                .SporDB4 = Decimal.Zero
                            End With
                        Case frmCalculSporuri.TipSporireValori.CalculSporPreturi
                            With drSel
                                .IdxDB1 = Decimal.Zero
                                .IdxDB2 = Decimal.Zero
                                .IdxDB3 = Decimal.Zero
                                .IdxDB4 = Decimal.Zero
                                ' IdxDB7 is cleared together with slots 1 to 4, matching the slots
                                ' that CalculeazaSporuri writes for price indexing.
                                .IdxDB7 = Decimal.Zero
                            End With
                    End Select
                Next
                tsbtnCalcul_Click(Nothing, Nothing)
                addUndoPoint("Eliminare sporuri articole")
            Finally
                _modificareExternaAlteLiniiSporIndex = False
                _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The checked state of the search toggle shows or hides the previous button, the text box and
    ''' the next button together. Checking it also focuses the text box and runs the text box's
    ''' click handler.
    ''' </summary>
    Private Sub tsb___Cautare_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Cautare.CheckedChanged
        tsb___Cautare___btnAnterior.Visible = tsb___Cautare.Checked
        tsb___Cautare___tstbCautare.Visible = tsb___Cautare.Checked
        tsb___Cautare___btnUrmator.Visible = tsb___Cautare.Checked
        If tsb___Cautare.Checked Then
            tsb___Cautare___tstbCautare.Focus()
            tsb___Cautare___tstbCautare_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Searches the expert-add grid when that grid has focus, and the main estimate grid otherwise,
    ''' passing direction value 1. The three settings supply the messages for an empty criterion,
    ''' for reaching the end without a match, and for no match at all.
    ''' </summary>
    Private Sub tsb___Cautare___btnAnterior_Click(sender As System.Object, e As System.EventArgs) Handles tsb___Cautare___btnAnterior.Click
        If Me.ActiveControl Is dgvAdaugareExpert Then
            clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, _
                          SetAplVolatile.EdDevCautareFaraRezultat, dgvAdaugareExpert, CType(1, enum_tipIncrenentare), tsb___Cautare___tstbCautare.Text)
        Else
            ' The main grid's rows are redrawn before it is searched. The expert grid path skips
            ' this step.
            RedesenareLiniiGridCorpDeviz()

            clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, _
                          SetAplVolatile.EdDevCautareFaraRezultat, dgvCorpDeviz, CType(1, enum_tipIncrenentare), tsb___Cautare___tstbCautare.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same routing as the previous-button handler, but with direction value -1.
    ''' </summary>
    Private Sub tsb___Cautare___btnUrmator_Click(sender As System.Object, e As System.EventArgs) Handles tsb___Cautare___btnUrmator.Click
        If Me.ActiveControl Is dgvAdaugareExpert Then
            clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, _
                          SetAplVolatile.EdDevCautareFaraRezultat, dgvAdaugareExpert, CType(-1, enum_tipIncrenentare), tsb___Cautare___tstbCautare.Text)
        Else
            RedesenareLiniiGridCorpDeviz()

            clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, _
                          SetAplVolatile.EdDevCautareFaraRezultat, dgvCorpDeviz, CType(-1, enum_tipIncrenentare), tsb___Cautare___tstbCautare.Text)
        End If
    End Sub

End Class
