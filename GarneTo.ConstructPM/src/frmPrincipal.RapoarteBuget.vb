' Builds the budget comparison reports and drives the toolbar filter, grouping and
' toolbar-visibility controls for the active project window. Each report handler first checks that
' the active MDI child is a frmActivitati and reads its DatasetLocal. It then asks
' DBUtils.ReferintaSelectataDS for the selected reference save and empties the BugetComparativ
' table. Next it fills that table with rows that compare items under idSalvare 99 with the same
' items in the selected save, and passes a GenerareRapoarte result to the shared frmReportViewer
' instance. The filter and grouping handlers turn combo-box text into a grouping key or a
' DataTable filter expression on the child form, and the filter handler keeps _filtrareCurenta so
' that a cancelled dialog can put back the previous choice.
Imports Garneto.ReportTools
Imports GarneTo.Utilitare
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets
Imports GarneTo.PMImport

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Region "Controls"

#End Region

#Region "Private storage and events"

#End Region

#Region "Public members"

#End Region

#Region "Private methods"

    ''' <summary>
    ''' Walks the activity tree depth first. It selects the displayed rows under idSalvare 99 whose
    ''' codObiect equals the given value, in indexInParent order, and adds a comparison row for each
    ''' one. It then recurses into that activity's children before moving on to the next sibling.
    ''' The report handler starts it with 0, so the rows are added in outline order, for example A,
    ''' A.1, A.2, B.
    ''' </summary>
    Private Sub AdaugaRowBugetComparativActivitati(ByVal codObiect As Long, ByVal salvare As Integer, ByRef ds As pmDataSet)
        ' The filter string is built by concatenation, and codObiect is a Long, so ToString gives
        ' a plain integer literal for the Select expression.
        For Each dr As DataRow In ds.Activitate.Select("idSalvare = " & 99 & _
                                                        "  AND afisata = true AND codObiect = " & codObiect.ToString, "indexInParent")
            Dim act, actBuget As Activitate

            ' Only the lookup in the selected save is wrapped in Try. A failure while loading the
            ' idSalvare 99 activity propagates out of the whole recursion.
            act = Activitate.GetActivitate(CInt(dr.Item("idActivitate")), True, ds.Activitate, True, True, 99)
            Try
                ' An activity that cannot be loaded from the selected save becomes Nothing, and it
                ' is still passed to addRowBugetComparativActivitati so that it gets a row.
                actBuget = Activitate.GetActivitate(CInt(dr.Item("idActivitate")), True, ds.Activitate, True, True, salvare)
            Catch
                actBuget = Nothing
            End Try
            addRowBugetComparativActivitati(act, actBuget, ds)
            ' The recursion passes act.IDActivitate as the next codObiect, so its depth follows
            ' the nesting of activities, and every level writes into the same dataset.
            AdaugaRowBugetComparativActivitati(act.IDActivitate, salvare, ds)
        Next

    End Sub
 
    ''' <summary>
    ''' Shared by the toolbar item and the menu item. Both produce the hierarchical comparative
    ''' budget report.
    ''' </summary>
    Public Sub tsmiBugetComparativ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiBugetComparativ.Click, cpm_tsmmiBugetComparativ.Click

        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then

            Dim currentDS As pmDataSet = CType(main.ActiveMdiChild, frmActivitati).DatasetLocal
            Dim rFormData As frmReportViewer
            Dim report As GenerareRapoarte
            Dim salvare As Integer

            ' Only a positive save id continues. Any other value shows the message that no
            ' reference point is selected.
            salvare = DBUtils.ReferintaSelectataDS(currentDS.Salvari)

            If salvare > 0 Then                             'Daca a fost selectat un punct de referinta
                ' Cleared first so that rows from an earlier report run do not stay in
                ' BugetComparativ. The cast gives access to the base DataTable.Clear.
                CType(currentDS.BugetComparativ, DataTable).Clear()
                AdaugaRowBugetComparativActivitati(0, salvare, currentDS)
                report = New GenerareRapoarte(currentDS)
                rFormData = frmReportViewer.GetInstance
                ' The GenerareRapoarte object is created after the table is filled, so
                ' GenerareRaportBugetComparativ reads the freshly filled BugetComparativ rows.
                rFormData.addReport(demo, report.GenerareRaportBugetComparativ, "Buget comparativ", -1, "")
            Else
                MsgBox("Nu aveti selectat nici un punct de referinta!")
            End If
        Else
            MsgBox("Selectati un proiect!")
        End If
 
    End Sub

    ''' <summary>
    ''' Unlike the comparative report, this pass is flat. It takes every displayed activity under
    ''' idSalvare 99 regardless of its parent, in the order Select returns them, and keeps only
    ''' those over budget.
    ''' </summary>
    Public Sub tsmiActitivatiDepasitBuget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiActitivatiDepasitBuget.Click, cpm_tsmmiActivitatiCeAuDepasitBugetul.Click

        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then

            Dim currentDS As pmDataSet = CType(main.ActiveMdiChild, frmActivitati).DatasetLocal
            Dim rFormData As frmReportViewer
            Dim report As GenerareRapoarte
            Dim salvare As Integer

            salvare = DBUtils.ReferintaSelectataDS(currentDS.Salvari)

            If salvare > 0 Then                         'Daca a fost selectat un punct de referinta
                Dim drs() As DataRow
                drs = currentDS.Activitate.Select("idSalvare = " & 99 & " AND afisata = true")

                CType(currentDS.BugetComparativ, DataTable).Clear()

                For Each dr As DataRow In drs
                    Dim act, actBuget As Activitate

                    ' The idSalvare 99 lookup is unguarded here as well, while the lookup in the
                    ' selected save below falls back to Nothing.
                    act = Activitate.GetActivitate(CInt(dr.Item("idActivitate")), True, currentDS.Activitate, True, True, 99)

                    Try
                        actBuget = Activitate.GetActivitate(CInt(dr.Item("idActivitate")), True, currentDS.Activitate, True, True, salvare)
                    Catch
                        actBuget = Nothing
                    End Try

                    ' A row is added when the activity has no counterpart in the selected save, or
                    ' when its Total(False) is larger. For example, 1200 against 1000 is added,
                    ' while 1000 against 1000 or 900 against 1000 is skipped.
                    If actBuget Is Nothing OrElse _
                    act.Total(False) > actBuget.Total(False) Then
                        addRowBugetComparativActivitati(act, actBuget, currentDS)
                    End If

                Next
                ' The report is generated even when no activity qualified, in which case
                ' BugetComparativ is left empty.
                report = New GenerareRapoarte(currentDS)
                rFormData = frmReportViewer.GetInstance
                rFormData.addReport(demo, report.GenerareRaportActivitatiCeAuDepasitBugetul, "Activitati ce au depasit bugetul", -1, "")
            Else
                MsgBox("Nu aveti selectat nici un punct de referinta!")
            End If
        Else
            MsgBox("Selectati un proiect!")
        End If
 
    End Sub

    ''' <summary>
    ''' For each displayed activity under idSalvare 99, compares the cost of each attached resource
    ''' (price times quantity) with the same resource on the same activity in the selected save.
    ''' </summary>
    Public Sub tsmiResurseDepasitBuget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiResurseDepasitBuget.Click, cpm_tsmmiResurseCeAuDepasitBugetul.Click

        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then

            Dim currentDS As pmDataSet = CType(main.ActiveMdiChild, frmActivitati).DatasetLocal
            Dim rFormData As frmReportViewer
            Dim report As GenerareRapoarte
            Dim salvare As Integer

            salvare = DBUtils.ReferintaSelectataDS(currentDS.Salvari)

            If salvare > 0 Then                                 'Daca a fost selectat un punct de referinta
                Dim drs() As DataRow
                drs = currentDS.Activitate.Select("idSalvare = " & 99 & " AND afisata = true")

                CType(currentDS.BugetComparativ, DataTable).Clear()

                For Each dr As DataRow In drs
                    Dim res, resBuget As Resursa
                    Dim drsAtasateReferinta(), drsAtasateBuget(), drsResursaBuget() As DataRow
                    Dim cant1, cant2 As Decimal

                    ' These are the resource attachments of this activity under idSalvare 99. Each
                    ' one drives one comparison below.
                    drsAtasateReferinta = currentDS.Atasata.Select("idActivitate = " & dr.Item("idActivitate").ToString & _
                                                                   " And idSalvare = " & 99 & "")
                    drsAtasateBuget = currentDS.Atasata.Select("idActivitate = " & dr.Item("idActivitate").ToString & _
                                                               " And idSalvare = " & salvare.ToString)

                    For Each dr1 As DataRow In drsAtasateReferinta
                        cant1 = CDec(dr1.Item("Cantitate"))
                        ' Looks up the same resource on the same activity in the selected save. If
                        ' several rows match, only the first quantity is used. If none match,
                        ' cant2 becomes 0.
                        drsResursaBuget = currentDS.Atasata.Select("idActivitate = " & dr.Item("idActivitate").ToString & _
                                                                   " And idResursa = " & dr1.Item("idResursa").ToString & _
                                                                   " AND idSalvare = " & salvare.ToString)
                        If drsResursaBuget.Length > 0 Then
                            cant2 = CDec(drsResursaBuget(0).Item("Cantitate"))
                        Else
                            cant2 = 0
                        End If

                        ' The price under idSalvare 99 is loaded without a Try, so a missing
                        ' resource here raises out of the handler.
                        res = Resursa.GetResursa(CInt(dr1.Item("idResursa")), 99, True, currentDS.Resursa)

                        Try
                            ' A resource that cannot be loaded from the selected save becomes
                            ' Nothing, and that alone qualifies it for the report.
                            resBuget = Resursa.GetResursa(CInt(dr1.Item("idResursa")), salvare, True, currentDS.Resursa)
                        Catch
                            resBuget = Nothing
                        End Try

                        ' For example, Pret 10 with cant1 5 gives 50, and Pret 10 with cant2 4
                        ' gives 40, so a row is added. When the attachment is missing in the
                        ' selected save, cant2 is 0, so any positive current cost qualifies.
                        If resBuget Is Nothing OrElse _
                        res.Pret * cant1 > resBuget.Pret * cant2 Then
                            addRowBugetResurse(res, resBuget, cant1, cant2, currentDS)
                        End If

                    Next

                Next

                ' The same GenerareRapoarte pattern is used, reading the BugetComparativ rows
                ' written by addRowBugetResurse.
                report = New GenerareRapoarte(currentDS)
                rFormData = frmReportViewer.GetInstance
                rFormData.addReport(demo, report.GenerareRaportResurseCeAuDepasitBugetul, "Resurse ce au depasit bugetul", -1, "")
            Else
                MsgBox("Nu aveti selectat nici un punct de referinta!")
            End If
        Else
            MsgBox("Selectati un proiect!")
        End If

    End Sub

    ''' <summary>
    ''' Flips the menu check and makes main's project toolbar visible exactly when the item is
    ''' checked.
    ''' </summary>
    Private Sub tsmiProiect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiProiect.Click
        cpm_tsmiProiect.Checked = Not cpm_tsmiProiect.Checked
        main.cpm_tlsProiect.Visible = cpm_tsmiProiect.Checked
    End Sub

    ''' <summary>
    ''' Same toggle pattern, applied to main's activities and resources toolbar.
    ''' </summary>
    Private Sub tsmiActivitati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiActivitati.Click
        cpm_tsmiActivitati.Checked = Not cpm_tsmiActivitati.Checked
        main.cpm_tlsActivitatiResurse.Visible = cpm_tsmiActivitati.Checked
    End Sub

    Private Sub tsmiReferinte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiReferinte.Click
        cpm_tsmiReferinte.Checked = Not cpm_tsmiReferinte.Checked
    End Sub

    ''' <summary>
    ''' Same toggle pattern, applied to main's reports toolbar.
    ''' </summary>
    Private Sub tsmiRapoarte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiRapoarte.Click
        cpm_tsmiRapoarte.Checked = Not cpm_tsmiRapoarte.Checked
        main.cpm_tlsRapoarte.Visible = cpm_tsmiRapoarte.Checked
    End Sub

    ''' <summary>
    ''' Defining user fields works on the active project window only. Without one, only the message
    ''' is shown.
    ''' </summary>
    Public Sub tsmiCampuri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiCampuri.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).DefinireCampuriUtilizator()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    ''' <summary>
    ''' Opens WBS code handling on the active project window.
    ''' </summary>
    Public Sub GrupareDupaDurataToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiWBS.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).CoduriWBS()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    ''' <summary>
    ''' "Fara grupare" clears grouping with Grupeaza(""), and re-enables the grouping buttons only
    ''' when no filter other than "Toate activitatile" or an empty choice is active. Any other text
    ''' groups by the part before the first "(". For example, "Durata (zile)" passes "Durata " with
    ''' its trailing space, because nothing trims it.
    ''' </summary>
    Public Sub tscbGrupare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tscbGrupare.SelectedIndexChanged
        If main.cpm_tscbGrupare.Text = "Fara grupare" Then
            If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
                If main.cpm_tscbFiltrare.Text.Equals("Toate activitatile") OrElse _
                main.cpm_tscbFiltrare.Text.Equals(String.Empty) Then
                    ActivareButoaneGrupare(True)
                End If
                CType(main.ActiveMdiChild, frmActivitati).Grupeaza("")
            Else
                MsgBox("Selectati un proiect!")
                Return
            End If
        Else
            If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
                ' primaData is set to False on the child before each non-empty grouping.
                CType(main.ActiveMdiChild, frmActivitati).primaData = False
                If main.cpm_tscbGrupare.Text.IndexOf("(") > -1 Then
                    CType(main.ActiveMdiChild, frmActivitati).Grupeaza(main.cpm_tscbGrupare.Text.Substring(0, main.cpm_tscbGrupare.Text.IndexOf("(")))
                Else
                    CType(main.ActiveMdiChild, frmActivitati).Grupeaza(main.cpm_tscbGrupare.Text)
                End If
                ' While a grouping is active, the grouping buttons are disabled.
                ActivareButoaneGrupare(False)
            Else
                MsgBox("Selectati un proiect!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the child's filter from the combo choice. FiltrareActuala holds the DataTable
    ''' expression, FiltrareActualaRaport holds the readable text used in report titles, and
    ''' FiltrareActualaText holds the raw combo text.
    ''' </summary>
    Public Sub tscbFiltrare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tscbFiltrare.SelectedIndexChanged

        ' The handler detaches itself so that writing cpm_tscbFiltrare.Text (to put back
        ' _filtrareCurenta after a cancelled dialog) does not re-enter it. Every exit reattaches
        ' it, both on the early Return and at the end.
        RemoveHandler main.cpm_tscbFiltrare.SelectedIndexChanged, AddressOf Me.tscbFiltrare_SelectedIndexChanged

        ' "Toate activitatile" removes the filter, and re-enables the grouping buttons only if
        ' grouping is "Fara grupare" or blank.
        If main.cpm_tscbFiltrare.Text = "Toate activitatile" Then
            If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
                CType(main.ActiveMdiChild, frmActivitati).FiltrareActuala = ""
                CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport = "Toate activitatile"
                If main.cpm_tscbGrupare.Text.Equals("Fara grupare") OrElse _
                main.cpm_tscbGrupare.Text.Trim.Equals(String.Empty) Then
                    ActivareButoaneGrupare(True)
                End If
            Else
                MsgBox("Selectati un proiect!")
                AddHandler main.cpm_tscbFiltrare.SelectedIndexChanged, AddressOf Me.tscbFiltrare_SelectedIndexChanged
                Return
            End If
        Else
            If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
                CType(main.ActiveMdiChild, frmActivitati).primaData = False
                Select Case main.cpm_tscbFiltrare.Text
                    Case "Activitati incheiate"
                        CType(main.ActiveMdiChild, frmActivitati).FiltrareActuala = "incheiata = true"
                        CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport = "activitati incheiate"
                    Case "Activitati neincheiate"
                        CType(main.ActiveMdiChild, frmActivitati).FiltrareActuala = "incheiata = false"
                        CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport = "activitati neincheiate"
                    Case "Activitati in derulare"
                        CType(main.ActiveMdiChild, frmActivitati).FiltrareActuala = "procentIncheiat>0 AND procentIncheiat<100"
                        CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport = "activitati in derulare"
                    Case "Activitati de pe drumul critic"
                        ' The critical filter is preceded by a call to AfiseazaDrumCritic with the
                        ' current (unchecked) state when the critical-path menu item is unchecked.
                        ' The item is then marked checked, so later choices skip this step.
                        If Not main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked Then
                            CType(main.ActiveMdiChild, frmActivitati).AfiseazaDrumCritic(main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked)
                            main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked = Not main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked
                        End If
                        CType(main.ActiveMdiChild, frmActivitati).FiltrareActuala = "critica = true"
                        CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport = "activitati critice"
                    Case "Activitati in intervalul..."
                        Dim frm As New DataReferinta2("Data de inceput a intervalului", "Data de sfarsit a intervalului")
                        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                            ' Uses DataTable #date# literals formatted by Utils.DateToString. Both
                            ' bounds are inclusive and apply to DataInceput only.
                            CType(main.ActiveMdiChild, frmActivitati).FiltrareActuala = "(DataInceput >= #" & Utils.DateToString(frm.DataSelectata1) & "#) AND (DataInceput <= #" & Utils.DateToString(frm.DataSelectata2) & "#)"
                            CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport = "activitati in intervalul " + Utils.DateToString(frm.DataSelectata1) + " - " + Utils.DateToString(frm.DataSelectata2)
                        Else
                            ' On cancel, the previous combo text is restored and FiltrareActuala
                            ' keeps its earlier value.
                            main.cpm_tscbFiltrare.Text = _filtrareCurenta
                        End If
                    Case "Filtrare proprie..."
                        Dim pm As pmDataSet = CType(main.ActiveMdiChild, frmActivitati).DatasetLocal
                        Dim frm As New frmFiltrare(pm)
                        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                            ' The expression from frmFiltrare is used both as the filter and as
                            ' its readable description.
                            CType(main.ActiveMdiChild, frmActivitati).FiltrareActuala = frm.Filtru
                            CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport = frm.Filtru
                        Else
                            main.cpm_tscbFiltrare.Text = _filtrareCurenta
                        End If
                    Case "Activitati ce contin resursele..."

                        Dim pm As pmDataSet = CType(main.ActiveMdiChild, frmActivitati).DatasetLocal
                        Dim frm As New frmListaResurse(pm, Nothing, True)
                        frm.DenumireButonAtaseaza = "Selecteaza"
                        Dim i As Integer

                        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                            ' The result of ActivitatiCeContinResurse is appended after
                            ' "idActivitate IN ", so it has to be a parenthesised list that the
                            ' DataTable expression syntax accepts.
                            CType(main.ActiveMdiChild, frmActivitati).FiltrareActuala = "idActivitate IN " + CType(main.ActiveMdiChild, frmActivitati).ActivitatiCeContinResurse(frm.RanduriSelectate)
                            Dim descriereFiltru As String = "activitati ce contin "
                            ' Joins the selected names with ", ". For example, Ciment and Nisip
                            ' give "activitati ce contin Ciment, Nisip", and an empty selection
                            ' leaves just the prefix.
                            For i = 0 To frm.DenumiriSelectate.Count - 1
                                If i > 0 Then
                                    descriereFiltru = descriereFiltru + ", " + frm.DenumiriSelectate.Item(i)
                                Else
                                    descriereFiltru = descriereFiltru + frm.DenumiriSelectate.Item(i)
                                End If
                            Next
                            CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport = descriereFiltru
                        Else
                            main.cpm_tscbFiltrare.Text = _filtrareCurenta
                        End If
                End Select
                ' Any choice other than "Toate activitatile" disables the grouping buttons, even
                ' when its dialog was cancelled.
                ActivareButoaneGrupare(False)
            Else
                MsgBox("Selectati un proiect!")
            End If
        End If
        ' Recorded on every path, including restored or unchanged text, so _filtrareCurenta holds
        ' the combo text as it stands when the handler finishes.
        _filtrareCurenta = main.cpm_tscbFiltrare.Text
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaText = main.cpm_tscbFiltrare.Text
        End If
        AddHandler main.cpm_tscbFiltrare.SelectedIndexChanged, AddressOf Me.tscbFiltrare_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' One handler serves all ten resource-list items. It generates the list for the matching
    ''' resource type, filtered by the child's current FiltrareActualaRaport, which also appears in
    ''' the report title.
    ''' </summary>
    Public Sub tsmiListaMateriale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiListaMateriale.Click, _
                                                                                                    cpm_tsmiListaManopera.Click, _
                                                                                                    cpm_tsmiListaUtilaje.Click, _
                                                                                                    cpm_tsmiListaTransporturi.Click, _
                                                                                                    cpm_tsmiListaEchipamente.Click, _
                                                                                                    cpm_tsmmiListaMateriale.Click, _
                                                                                                    cpm_tsmmiListaManopera.Click, _
                                                                                                    cpm_tsmmiListaUtilaje.Click, _
                                                                                                    cpm_tsmmiListaTransporturi.Click, _
                                                                                                    cpm_tsmmiListaEchipamente.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            Dim currentDS As pmDataSet = CType(main.ActiveMdiChild, frmActivitati).DatasetLocal
            Dim rFormData As frmReportViewer
            Dim report As GenerareRapoarte
            ' The report object and the viewer instance are created before dispatch, even if no
            ' Case matches.
            report = New GenerareRapoarte(currentDS)
            rFormData = frmReportViewer.GetInstance

            ' Dispatch is by control name (the main window's report items, forwarded by DevizD, keep
            ' their names without cpm_), and there is no Case Else, so a renamed menu item
            ' silently produces no report.
            Select Case CType(sender, ToolStripMenuItem).Name
                Case "cpm_tsmiListaMateriale", "cpm_tsmmiListaMateriale", "tsmiListaMateriale"
                    rFormData.addReport(demo, report.GenerareRaportListaResurse(TipResursa.Material, CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport), "Lista materiale   Filtru: " + CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport, -1, "")
                Case "cpm_tsmiListaManopera", "cpm_tsmmiListaManopera", "tsmiListaManopera"
                    rFormData.addReport(demo, report.GenerareRaportListaResurse(TipResursa.Manopera, CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport), "Lista manopera   Filtru: " + CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport, -1, "")
                Case "cpm_tsmiListaUtilaje", "cpm_tsmmiListaUtilaje", "tsmiListaUtilaje"
                    rFormData.addReport(demo, report.GenerareRaportListaResurse(TipResursa.Utilaj, CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport), "Lista utilaje   Filtru: " + CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport, -1, "")
                Case "cpm_tsmiListaTransporturi", "cpm_tsmmiListaTransporturi", "tsmiListaTransporturi"
                    rFormData.addReport(demo, report.GenerareRaportListaResurse(TipResursa.Transport, CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport), "Lista transporturi   Filtru: " + CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport, -1, "")
                Case "cpm_tsmiListaEchipamente", "cpm_tsmmiListaEchipamente", "tsmiListaEchipamente"
                    rFormData.addReport(demo, report.GenerareRaportListaResurse(TipResursa.Echipament, CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport), "Lista echipamente   Filtru: " + CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport, -1, "")
            End Select
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Private Sub ComasareToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_ComasareToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Copies the check state of the percentages item into afisareProcente, but only while a
    ''' project window is active. Otherwise the value stays as it was and the message is shown.
    ''' </summary>
    Private Sub ToolStripMenuItemProcente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_ToolStripMenuItemProcente.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            If main.cpm_ToolStripMenuItemProcente.Checked Then
                afisareProcente = True
            Else
                afisareProcente = False
            End If
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub


    ''' <summary>
    ''' Opens frmResursa for a new resource on the child's currentDS. On OK it refreshes ctrlResurse
    ''' for group SelectedIndex + 1, so the first entry, index 0, refreshes group 1. The ToString
    ''' and CInt round trip yields the same integer.
    ''' </summary>
    Public Sub tlsbAdRes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tlsbAdRes.Click
        If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            Dim frm As New frmResursa(CType(main.ActiveMdiChild, frmActivitati).currentDS)
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ctrlResurse.RefreshTabel(CInt((main.cpm_tscbGrup.SelectedIndex + 1).ToString), False, ctrlListaResurse.sort, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires a current row in the resource grid of ctrlResurse and an active project window, so
    ''' the edit dialog always receives an idResursa from the bound row.
    ''' </summary>
    Public Sub tlsbModRes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tlsbModRes.Click
        ' Intra in fereastra resursa

        If Not ctrlResurse Is Nothing AndAlso Not ctrlResurse.dtgListaResurse.CurrentRow Is Nothing AndAlso ctrlResurse.dtgListaResurse.CurrentRow.Index >= 0 _
        AndAlso main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            ' The grid is data-bound, so the current row's DataBoundItem is a DataRowView whose
            ' idResursa column identifies the resource to edit.
            Dim drv As DataRowView = CType(ctrlResurse.dtgListaResurse.CurrentRow.DataBoundItem, DataRowView)
            Dim frm As New frmResursa(CType(main.ActiveMdiChild, frmActivitati).currentDS, CInt(drv("idResursa")), True)
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            End If
        End If

    End Sub

#End Region

End Class
