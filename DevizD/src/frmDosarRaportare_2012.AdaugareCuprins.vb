' Edits the ordered entries of a reporting dossier, held in _dtDosarRaportare and shown in
' dgvDosarRaportare, and runs the page-count calculation in the background. The insert handlers
' for page breaks, blank pages, images and the table of contents all pick a Pozitia, shift the
' rows at or after it, add a row and set SalvareEnabled so that closing asks to save. The sort
' handlers renumber Pozitia from 1, and the tree menu handlers tick nodes by level and then resync
' the grid. Page counting goes through bgwDosarRaportare: DoWork disables the form,
' ProgressChanged feeds the progress window _progres, and RunWorkerCompleted re-enables the form
' and rethrows any stored error.
Option Compare Text

Imports GarneTo.Utilitare.dsDosarRaportare
Imports GarneTo.DataSourceComponents
Imports Utilitare
Imports System.ComponentModel
Imports GarneTo.Utilitare

Imports ChartControl
Imports Utilitare.enum_actiuneDosarRaportare_TipRaportare

Partial Public Class frmDosarRaportare_2012
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks whether only rows ticked for printing should be numbered, then starts the count only if
    ''' the grid has rows. The first grid row's PaginaStart cell is the page where numbering begins.
    ''' </summary>
    Private Sub btnCalculPagini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculPagini.Click, _
    CalculPaginiToolStripMenuItem.Click
        Dim numerotareSelectie As Boolean
        numerotareSelectie = MessageBox.Show("Doriti numerotarea doar a rapoartelor bifate pentru tiparire?", "Intrebare", _
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes

        If dgvDosarRaportare.RowCount > 0 Then

            ' The progress window is shown before the worker starts, and RunWorkerCompleted closes
            ' and disposes _progres when the work ends.
            startProgress("Numerotare Rapoarte", _
                "       Calcularea numarului de pagini pentru rapoarte ")


            ' This object is the worker's argument. DoWork casts it back and calls its Start
            ' method with the table and its DoarSelectie flag.
            objDeschrap = New clsOpenRapoarteDosarRaportare(enum_actiuneDosarRaportare_TipRaportare.CalculNrPagini, Nothing, _demo, True, numerotareSelectie)
            objDeschrap.paginaStartCurenta = GarneTo.Utilitare.Optim.getLongValue(dgvDosarRaportare.Rows(0).Cells(dgvtbc_PaginaStart.Name).Value)
            ' RunWorkerAsync returns at once, so the UI thread pauses two seconds and resets the
            ' cursor while the worker may still be running. SalvareEnabled is therefore set before
            ' the counts are written back.
            bgwDosarRaportare.RunWorkerAsync(objDeschrap)
            Threading.Thread.Sleep(2000)
            Me.Cursor = Windows.Forms.Cursors.Default

            SalvareEnabled = True
        End If

    End Sub

    ''' <summary>
    ''' Inserts a page-break row whose page count comes from the msgSaltPagina dialog, and does
    ''' nothing unless the dialog returns OK. With a current cell, the new row takes that row's
    ''' Pozitia and every row at or above it moves down by one. For example, if the current row is
    ''' at 4, rows 4, 5 and 6 become 5, 6 and 7, and the new row gets 4.
    ''' </summary>
    Private Sub mnuAdaugaSaltPagina_Click(sender As System.Object, e As System.EventArgs) Handles mnuAdaugaSaltPagina.Click
        Dim f As New msgSaltPagina
        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim pozitie As Long = 1
            Dim dr As dsDosarRaportare.dtDosarRaportareRow


            If dgvDosarRaportare.CurrentCell IsNot Nothing AndAlso dgvDosarRaportare.CurrentCell.RowIndex >= 0 Then
                pozitie = dgvDosarRaportare.Rows(dgvDosarRaportare.CurrentCell.RowIndex).Cells(dgvtbc_Pozitia.Name).Value
                ' The rows are walked highest first, so each row moves into a value that has
                ' already been vacated and no two rows share a position during the loop.
                For Each dr In Me._dtDosarRaportare.Select("Pozitia >= " & pozitie, "Pozitia DESC")
                    If dr.Pozitia >= pozitie Then
                        dr.Pozitia += 1
                    End If
                Next
            Else
                ' With no current cell, the row is appended after the largest existing Pozitia. An
                ' empty table gives position 1.
                Dim maxPoz As Long = 0
                For Each dr In Me._dtDosarRaportare.Select("Pozitia >= " & pozitie, "Pozitia DESC")
                    If dr.Pozitia > maxPoz Then
                        maxPoz = dr.Pozitia
                    End If
                Next
                pozitie = maxPoz + 1
            End If


            ' The start page is left as "0" and the dialog's page count is stored as text.
            ' renumerotarePagini then recomputes the pages with the new row in place.
            _dtDosarRaportare.AdddtDosarRaportareRow(_codInvestitie, GarneTo.Utilitare.enum_FisiereDosarRaportare_TipFisier.SaltInPagina, "Salt in pagina", "Salt in pagina", True, True, _
                               pozitie, "0", _
                               f.numarPagini.ToString, 0, 0, "", "", 0, "", "")
            SalvareEnabled = True

            renumerotarePagini()
        End If
    End Sub


    ''' <summary>
    ''' Inserts a one-page blank row using the same position rule as a page break: it takes the
    ''' current row's slot and shifts the later rows, or it goes at the end when no cell is current.
    ''' </summary>
    Private Sub mnuAddPagAlba_Click(sender As System.Object, e As System.EventArgs) Handles mnuAddPagAlba.Click
        Dim pozitie As Long = 1
        Dim dr As dtDosarRaportareRow


        If dgvDosarRaportare.CurrentCell IsNot Nothing AndAlso dgvDosarRaportare.CurrentCell.RowIndex >= 0 Then
            pozitie = dgvDosarRaportare.Rows(dgvDosarRaportare.CurrentCell.RowIndex).Cells(dgvtbc_Pozitia.Name).Value
            For Each dr In Me._dtDosarRaportare.Select("Pozitia >= " & pozitie, "Pozitia DESC")
                If dr.Pozitia >= pozitie Then
                    dr.Pozitia += 1
                End If
            Next
        Else
            Dim maxPoz As Long = 0
            For Each dr In Me._dtDosarRaportare.Select("Pozitia >= " & pozitie, "Pozitia DESC")
                If dr.Pozitia > maxPoz Then
                    maxPoz = dr.Pozitia
                End If
            Next
            pozitie = maxPoz + 1
        End If


        _dtDosarRaportare.AdddtDosarRaportareRow(_codInvestitie, GarneTo.Utilitare.enum_FisiereDosarRaportare_TipFisier.PaginaAlba, "Pagina alba", "Pagina alba", True, True, _
                           pozitie, "0", "1", 0, 0, "", "", 0, "", "")
        SalvareEnabled = True
        renumerotarePagini()
    End Sub

    ''' <summary>
    ''' Double-clicking the grid does the same as the menu item. The report opens only when
    ''' AreDreptSaDeschidaRaport allows it.
    ''' </summary>
    Private Sub tsmiDeschidRaport_Click(sender As System.Object, e As System.EventArgs) Handles tsmiDeschidRaport.Click, dgvDosarRaportare.DoubleClick
        If Me.AreDreptSaDeschidaRaport Then
            OpenRaport()
        End If
    End Sub

    ''' <summary>
    ''' Shows the external-documents page of frmComponenteAnexe in a loop. A Retry result is the
    ''' only one that inserts a file. If no file row is selected or current, a message is shown and
    ''' the dialog reopens; any other result ends the loop.
    ''' </summary>
    Private Sub mnuAddImagine_Click(sender As System.Object, e As System.EventArgs) Handles mnuAddImagine.Click
        Dim pozitie As Long = 1
        Dim drFisier As DataGridViewRow

        Dim objCA As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.DocumenteExterne, True)
        Dim continuare As Boolean = True
        While continuare
            continuare = False
            If objCA.ShowDialog() = Windows.Forms.DialogResult.Retry Then
                If objCA.dgvDocumenteExterne.SelectedRows.Count = 0 AndAlso IsNothing(objCA.dgvDocumenteExterne.CurrentRow) Then
                    MessageBox.Show("Selectati fisierul din colectie.")
                    continuare = True
                Else

                    ' The insert position is 1 for an empty grid, the current row's Pozitia when
                    ' nothing is selected, and otherwise the Pozitia of the first entry in
                    ' SelectedRows, which may not be the topmost selected row.
                    If dgvDosarRaportare.Rows.Count = 0 Then
                        pozitie = 1
                    ElseIf dgvDosarRaportare.SelectedRows.Count = 0 Then
                        pozitie = dgvDosarRaportare.CurrentRow.Cells(dgvtbc_Pozitia.Name).Value
                    Else
                        pozitie = dgvDosarRaportare.SelectedRows(0).Cells(dgvtbc_Pozitia.Name).Value
                    End If

                    For Each dr As dtDosarRaportareRow In Me._dtDosarRaportare.Select("Pozitia >= " & pozitie, "Pozitia DESC")
                        If dr.Pozitia >= pozitie Then
                            dr.Pozitia += 1
                        End If
                    Next


                    ' A selected file row takes precedence over the current row, matching the
                    ' check made before the dialog loop continues.
                    If objCA.dgvDocumenteExterne.SelectedRows.Count > 0 Then
                        drFisier = objCA.dgvDocumenteExterne.SelectedRows(0)
                    ElseIf Not IsNothing(objCA.dgvDocumenteExterne.CurrentRow) Then
                        drFisier = objCA.dgvDocumenteExterne.CurrentRow
                    Else
                        Throw New Exception("Cum a reusit!!!")
                    End If


                    ' An image row gets codStructura -1 instead of _codInvestitie. Its name and
                    ' description are the texts in cells 2 and 3 of the chosen file row.
                    _dtDosarRaportare.AdddtDosarRaportareRow(-1, GarneTo.Utilitare.enum_FisiereDosarRaportare_TipFisier.Imagine, drFisier.Cells(2).Value.ToString, drFisier.Cells(3).Value.ToString, True, True, _
                                                           pozitie, "0", _
                                                           "1", 0, 0, "", "", 0, "", "")
                    SalvareEnabled = True
                    renumerotarePagini()
                End If
            End If
        End While

    End Sub

    Private Sub tsmiCuprinsLaInceput_Click(sender As System.Object, e As System.EventArgs) Handles tsmiCuprinsLaInceput.Click
        AdaugareCuprins(True)
    End Sub

    Private Sub AdaugareCuprinsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles tsmiCuprinsLaSfarsit.Click
        AdaugareCuprins(False)
    End Sub

    Private Sub tsbAdaugareCuprins_DropDownItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsbAdaugareCuprins.DropDownItemClicked
        Select Case e.ClickedItem.Name
            Case Me.tsmiCuprinsBaraLaInceput.Name
                AdaugareCuprins(True)
            Case Me.tsmiCuprinsBaraLaSfarsit.Name
                AdaugareCuprins(False)
        End Select
    End Sub


    ''' <summary>
    ''' Adds the table-of-contents row, and only one per table is allowed, detected through
    ''' codFisier. pePrimaPozitie True shifts every row down one place and puts the contents at 1;
    ''' False places it one past the current maximum Pozitia.
    ''' </summary>
    Private Sub AdaugareCuprins(ByVal pePrimaPozitie As Boolean)
        If Me._dtDosarRaportare.Select("codFisier=" & enum_FisiereDosarRaportare_TipFisier.Cuprins).Length > 0 Then
            Windows.Forms.MessageBox.Show("Raportul Cuprins este deja in acest dosar de raportare...", "Cuprins", _
                                          Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        Else
            Dim drDosarRaportare As dtDosarRaportareRow = _dtDosarRaportare.NewdtDosarRaportareRow

            drDosarRaportare.codStructura = _codInvestitie
            drDosarRaportare.codFisier = enum_FisiereDosarRaportare_TipFisier.Cuprins
            drDosarRaportare.Denumire = "Cuprins"
            ' The description is the text of the tree's first root node.
            drDosarRaportare.Descriere = Me.trvInvestitii.Nodes(0).Text
            drDosarRaportare.IncludeInCuprins = True
            drDosarRaportare.Tipareste = True
            If pePrimaPozitie Then
                For Each dr As GarneTo.Utilitare.dsDosarRaportare.dtDosarRaportareRow In Me._dtDosarRaportare.Select
                    dr.Pozitia += 1
                Next
                drDosarRaportare.Pozitia = 1
            Else
                drDosarRaportare.Pozitia = GarneTo.Utilitare.Optim.getLongValue(Me._dtDosarRaportare.Compute("MAX(pozitia)", "")) + 1
            End If

            drDosarRaportare.PaginaStart = "0"
            drDosarRaportare.NrPaginiRaport = "0"
            drDosarRaportare.Icon = 0
            drDosarRaportare.SimbolRap = "Cuprins"
            drDosarRaportare.PozitieStruct = 1
            drDosarRaportare.PozitieConcatenat = "1"
            ' codDosarRaportare is set through the column-name indexer, so the row is linked to
            ' the dossier being edited.
            drDosarRaportare("codDosarRaportare") = _codDosarRaportare

            _dtDosarRaportare.AdddtDosarRaportareRow(drDosarRaportare)
            SalvareEnabled = True
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the selected tree node is at Obiect level. It clears every tick, then ticks
    ''' each tree row whose level lies strictly between Obiect and SubLinie. setCheckedGridFisiere
    ''' and filterCheck then carry the new ticks into the grid.
    ''' </summary>
    Private Sub tsmiTreeSelecteazaObiecte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTreeSelecteazaObiecte.Click
        Dim drTopografie As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow

        'asta e in caz ca nodurile selectate sunt obiecte

        If Me.trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enumNivelRepartizareTree.Obiect Then
            tsbtnDeselAll_Click(sender, e)
            For Each drTopografie In Me._dtTree.Select("Nivel>" & enumNivelRepartizareTree.Obiect & " AND Nivel<" & enumNivelRepartizareTree.SubLinie)
                drTopografie.Checked = True
            Next
            Me.setCheckedGridFisiere()
            Me.filterCheck()
        End If
    End Sub

    ''' <summary>
    ''' At Obiect level, ticks every DevizGeneral or LocDeMunca row in the whole tree. At any other
    ''' level, it ticks only the direct children of the selected node, matched by codParinte, that
    ''' have those levels. Existing ticks are cleared first in both cases.
    ''' </summary>
    Private Sub tsmiTreeSelecteazaDevize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTreeSelecteazaDevize.Click
        Dim drTopografie As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow
        If Me.trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enumNivelRepartizareTree.Obiect Then
            tsbtnDeselAll_Click(sender, e)
            For Each drTopografie In Me._dtTree.Select("Nivel=" & enumNivelRepartizareTree.DevizGeneral & " OR Nivel=" & enumNivelRepartizareTree.LocDeMunca)
                drTopografie.Checked = True
            Next
            Me.setCheckedGridFisiere()
            Me.filterCheck()
        Else
            tsbtnDeselAll_Click(sender, e)
            For Each drTopografie In Me._dtTree.Select("codParinte=" & Me.trvInvestitii.SelectedDataSourceNode.codNod & _
                                                       " AND (Nivel=" & enumNivelRepartizareTree.DevizGeneral & _
                                                       " OR Nivel=" & enumNivelRepartizareTree.LocDeMunca & ")")
                drTopografie.Checked = True
            Next
            Me.setCheckedGridFisiere()
            Me.filterCheck()
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as the estimates selection, but for ListaEchipamente rows: the whole tree at
    ''' Obiect level, otherwise only the selected node's direct children.
    ''' </summary>
    Private Sub tsmiTreeSelectListEch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTreeSelectListEch.Click
        Dim drTopografie As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow
        If Me.trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enumNivelRepartizareTree.Obiect Then
            tsbtnDeselAll_Click(sender, e)
            For Each drTopografie In Me._dtTree.Select("Nivel=" & enumNivelRepartizareTree.ListaEchipamente)
                drTopografie.Checked = True
            Next
            Me.setCheckedGridFisiere()
            Me.filterCheck()
        Else
            tsbtnDeselAll_Click(sender, e)
            For Each drTopografie In Me._dtTree.Select("codParinte=" & Me.trvInvestitii.SelectedDataSourceNode.codNod & _
                                                        " AND Nivel=" & enumNivelRepartizareTree.ListaEchipamente)
                drTopografie.Checked = True
            Next
            Me.setCheckedGridFisiere()
            Me.filterCheck()
        End If
    End Sub

    Private Sub tsmiSelecteazaCopii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSelecteazaCopii.Click
        selectareDeselectareCopii(True)
    End Sub

    Private Sub tsmiDeselecteazaCopii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDeselecteazaCopii.Click
        selectareDeselectareCopii(False)
    End Sub

    ''' <summary>
    ''' Sets the selected node's tick and lets the tree carry it to the node's children.
    ''' AutoCheckFii is on only for this one assignment. Finally turns it off even if the assignment
    ''' throws, and the inner Try ignores any failure to turn it off. Nothing happens when no node
    ''' is selected.
    ''' </summary>
    Private Sub selectareDeselectareCopii(ByVal selectare As Boolean)
        Dim ptNod As GarneTo.DataSourceComponents.DataSourceTreeNode


        ptNod = Me.trvInvestitii.SelectedDataSourceNode
        If Not IsNothing(ptNod) Then

            Me.Cursor = Windows.Forms.Cursors.WaitCursor

            Try
                Me.trvInvestitii.AutoCheckFii = True
                ptNod.Checked = selectare
            Finally
                Try
                    Me.trvInvestitii.AutoCheckFii = False
                Catch
                End Try
            End Try

            Me.Cursor = Windows.Forms.Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Renumbers Pozitia as 1..n in the order PozitieConcatenat, Descriere, Denumire. Every
    ''' position is first raised by 1000000000 so that a new small value never equals an old value
    ''' still held by another row. For example, rows at 1, 2 and 3 become 1000000001, 1000000002 and
    ''' 1000000003, and are then reassigned.
    ''' </summary>
    Private Sub tsmiSorteazaPozitieStructura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSorteazaPozitieStructura.Click
        For Each dr As dtDosarRaportareRow In Me._dtDosarRaportare.Select("")
            dr.Pozitia = dr.Pozitia + 1000000000
        Next
        Dim poz As Integer = 0
        For Each dr As dtDosarRaportareRow In Me._dtDosarRaportare.Select("", "PozitieConcatenat, Descriere, Denumire")
            poz += 1
            dr.Pozitia = poz
        Next
        SalvareEnabled = True
    End Sub

    ''' <summary>
    ''' Same two-pass renumbering, ordered by Descriere, then Denumire, then PozitieConcatenat.
    ''' </summary>
    Private Sub tsmiSorteazaDenumireStructura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSorteazaDenumireStructura.Click
        For Each dr As dtDosarRaportareRow In Me._dtDosarRaportare.Select("")
            dr.Pozitia = dr.Pozitia + 1000000000
        Next
        Dim poz As Integer = 0
        For Each dr As dtDosarRaportareRow In Me._dtDosarRaportare.Select("", "Descriere, Denumire, PozitieConcatenat")
            poz += 1
            dr.Pozitia = poz
        Next
        SalvareEnabled = True
    End Sub

    ''' <summary>
    ''' Same two-pass renumbering, ordered by Denumire first.
    ''' </summary>
    Private Sub tsmiSorteazaDenumireRaport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSorteazaDenumireRaport.Click
        For Each dr As dtDosarRaportareRow In Me._dtDosarRaportare.Select("")
            dr.Pozitia = dr.Pozitia + 1000000000
        Next
        Dim poz As Integer = 0
        For Each dr As dtDosarRaportareRow In Me._dtDosarRaportare.Select("", "Denumire, PozitieConcatenat, Descriere")
            poz += 1
            dr.Pozitia = poz
        Next
        SalvareEnabled = True

    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so disabling the form's controls is passed to the UI thread with
    ''' Invoke. Panel1 stays enabled, and any failure while disabling is ignored.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwDosarRaportare.DoWork
        Dim ctr As Control

        Try
            Me.Invoke(New MethodInvoker(Sub()
                                            For Each ctr In Me.Controls
                                                If ctr.Name <> Panel1.Name Then ctr.Enabled = False
                                            Next
                                        End Sub))

        Catch
        End Try

        ' Start runs synchronously on this thread and is given the worker itself, along with the
        ' shared table and the selection flag.
        Dim objLocImport As clsOpenRapoarteDosarRaportare = DirectCast(e.Argument, clsOpenRapoarteDosarRaportare)
        objLocImport.Start(Me.bgwDosarRaportare, Me._dtDosarRaportare, objLocImport.DoarSelectie)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. UserState carries an action code and up to four texts, which are
    ''' routed to the matching method of the progress window.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDosarRaportare.ProgressChanged
        Dim linieProc As clsOpenRapoarteDosarRaportare.actiuneProgressWindow = DirectCast(e.UserState, clsOpenRapoarteDosarRaportare.actiuneProgressWindow)

        ' The position is padded with spaces in the same format that getPozitiiSelectate writes
        ' for each entry.
        ' An error report carries no row.
        If linieProc.linieMod IsNot Nothing Then SelectareLinii(" " & linieProc.linieMod.Pozitia & " ")

        Select Case linieProc.actiune
            Case enum_actiuneDosarRaportare_ReportProgress.AdaugareText
                _progres.addText(linieProc.txt0)
            Case enum_actiuneDosarRaportare_ReportProgress.AdaugareSursaDestinatie
                _progres.setTextSursaDestinatie(linieProc.txt0, linieProc.txt1, linieProc.txt2, linieProc.txt3)
            Case enum_actiuneDosarRaportare_ReportProgress.Contor
                _progres.contor()
            Case enum_actiuneDosarRaportare_ReportProgress.StergereText
                _progres.stergeDinLista(linieProc.txt0)
            ' The error is only stored here. RunWorkerCompleted throws it once the work has ended.
            Case enum_actiuneDosarRaportare_ReportProgress.Eroare
                _err_Print_Calcul = linieProc.err_Print_Calcul
            ' Any action code that is not handled above is shown to the user in a message box.
            Case Else
                Windows.Forms.MessageBox.Show(linieProc.actiune.ToString & "  CE REPREZINTA ASTA???", "", _
                    MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        End Select
    End Sub

    ''' <summary>
    ''' Closes and disposes the progress window and re-enables every control except Panel1, ignoring
    ''' failures. It then throws the worker's own exception first, and after that any error stored
    ''' from a progress report.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDosarRaportare.RunWorkerCompleted
        Dim ctr As Control

        Me._progres.Close()
        Me._progres.Dispose()

        Try
            For Each ctr In Me.Controls
                If ctr.Name <> Panel1.Name Then ctr.Enabled = True
            Next
        Catch

        End Try
        If Not IsNothing(e.Error) Then
            Throw e.Error
        End If
        If Not IsNothing(_err_Print_Calcul) Then
            Throw _err_Print_Calcul
        End If
    End Sub

    ''' <summary>
    ''' Closing the progress window asks the worker to stop. WorkerSupportsCancellation must be True
    ''' before CancelAsync, because otherwise CancelAsync throws InvalidOperationException.
    ''' </summary>
    Private Sub _progres_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _progres.FormClosing
        bgwDosarRaportare.WorkerSupportsCancellation = True
        bgwDosarRaportare.CancelAsync()
    End Sub

    ''' <summary>
    ''' A one-shot timer: it disables itself on the first tick and then moves the focus to the grid.
    ''' </summary>
    Private Sub timerSelectTree_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerSelectTree.Tick
        Me.timerSelectTree.Enabled = False
        Me.dgvDosarRaportare.Select()
        Me.dgvDosarRaportare.Focus()
    End Sub

    ''' <summary>
    ''' Asks to save only when the form is editable and has unsaved changes. Yes saves through
    ''' btnSalvare_Click, No clears the flag, and Cancel keeps the form open.
    ''' </summary>
    Private Sub frmDosarRaportare_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Not _doarInCitire AndAlso SalvareEnabled Then
            Select Case Windows.Forms.MessageBox.Show("Salvati dosarul de raportare", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    btnSalvare_Click(New Object, New EventArgs)
                Case Windows.Forms.DialogResult.No
                    SalvareEnabled = False
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If


        ' The form is removed from _mInstances only when the close goes ahead.
        If Not e.Cancel Then
            _mInstances.Remove(Me)
        End If
    End Sub

    ''' <summary>
    ''' Once closed, the form is disposed and a garbage collection is forced, first on the form's
    ''' generation and then on all generations.
    ''' </summary>
    Private Sub frmDosarRaportare1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Returns the last page number of the dossier, or -1 when the page counts are not ready.
    ''' AcceptChanges commits pending edits first and marks every row Unchanged.
    ''' </summary>
    Private Function getNumarPaginiTotale() As Integer
        Me._dtDosarRaportare.AcceptChanges()

        Dim pnUltima As Integer = -1
        ' Returns -1 when a printed row has an empty page count, or when no printed row has a page
        ' count other than "0".
        If Me._dtDosarRaportare.Select(Me._dtDosarRaportare.TiparesteColumn.ColumnName & " = TRUE AND NrPaginiRaport = ''").Length > 0 OrElse _
            Me._dtDosarRaportare.Select(Me._dtDosarRaportare.TiparesteColumn.ColumnName & " = TRUE AND NrPaginiRaport <>'0'").Length = 0 Then
            Return -1
        End If

        ' The last page number is PaginaStart + NrPaginiRaport - 1 of the printed row with the
        ' highest Pozitia. A start of 41 with 5 pages gives 45.
        pnUltima = GarneTo.Utilitare.Optim.getIntegerValue(Me._dtDosarRaportare.Select(Me._dtDosarRaportare.TiparesteColumn.ColumnName, "Pozitia DESC")(0).Item(Me._dtDosarRaportare.PaginaStartColumn.ColumnName)) + _
                        GarneTo.Utilitare.Optim.getIntegerValue(Me._dtDosarRaportare.Select(Me._dtDosarRaportare.TiparesteColumn.ColumnName, "Pozitia DESC")(0).Item(Me._dtDosarRaportare.NrPaginiRaportColumn.ColumnName)) - 1
        Return pnUltima

    End Function

    ''' <summary>
    ''' Builds the Pozitia list of the rows selected in the grid, with each entry wrapped in spaces.
    ''' Positions 4 and 7 first give ", 4 , 7 ", and removing the first character leaves " 4 , 7 ".
    ''' Searching for " 4 " therefore cannot match 14. No selection gives an empty string.
    ''' </summary>
    Private Function getPozitiiSelectate() As String
        Dim sirPozitii As String = ""
        For Each drRap As DataGridViewRow In GarneTo.Utilitare.utilControale.randuriCuSelectie(Me.dgvDosarRaportare)
            Dim drFisie As dsDosarRaportare.dtDosarRaportareRow = DirectCast(DirectCast(drRap.DataBoundItem, System.Data.DataRowView).Row, dtDosarRaportareRow)
            sirPozitii &= ", " & drFisie.Pozitia.ToString & " "
        Next
        If sirPozitii.Length > 0 Then
            sirPozitii = sirPozitii.Substring(1)
        End If
        Return sirPozitii
    End Function

    ''' <summary>
    ''' Collects the checked tree nodes depth first: each root is considered before its subtree, and
    ''' each parent before its children. Unchecked nodes are still descended into.
    ''' </summary>
    Private Function getNoduriSelectate() As List(Of DataSourceTreeNode)
        Dim rezultat As New List(Of DataSourceTreeNode)

        For Each nodInvestitie As DataSourceTreeNode In Me.trvInvestitii.Nodes
            If nodInvestitie.DataSource.Checked Then
                rezultat.Add(nodInvestitie)
            End If
            getNoduriSelectate(nodInvestitie, rezultat)
        Next
        Return rezultat
    End Function

    ''' <summary>
    ''' The recursive helper adds every checked descendant of nod to the one shared list.
    ''' </summary>
    Private Sub getNoduriSelectate(ByVal nod As DataSourceTreeNode, ByRef rezultat As List(Of DataSourceTreeNode))
        Dim nodBifat As DataSourceTreeNode

        For Each nodBifat In nod.Nodes
            If nodBifat.DataSource.Checked Then
                rezultat.Add(nodBifat)
            End If
            getNoduriSelectate(nodBifat, rezultat)
        Next
    End Sub

End Class
