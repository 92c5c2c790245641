' Part of the report-folder form; it turns the user's filter choices into Checked flags on the
' structure tree, then updates the folder grid whose rows are the reports to print. filtrareTree
' walks _dtTree and sets each row's Checked from the matching check box, the optional date
' interval and, for report folders, the parent's state, then calls filterRes and filterCheck. The
' other handlers change _dtDosarRaportare by inserting, deleting or renumbering rows through their
' Pozitia. Each of them sets SalvareEnabled so the changes can be saved. Page counting runs on
' bgwDosarRaportare, whose DoWork disables the form from the UI thread before starting the worker
' object.
Option Compare Text
Option Explicit On

Imports GarneTo.Utilitare.enum_TipRand
Imports GarneTo.Utilitare.enum_NivelStructuri
Imports GarneTo.Utilitare.enum_TipFereastraInvestitii
Imports GarneTo.Utilitare.dsDosarRaportare
Imports GarneTo.Utilitare.dsConstructPM
Imports GarneTo.Utilitare.dsDeviz
Imports GarneTo.Utilitare.dsSintetice
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.dsDataImportFisiere
Imports GarneTo.DataSourceComponents.dsResBuilderBaza

Imports GarneTo.Utilitare.utilControale
Imports GarneTo.Utilitare.UtilDB
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare

Imports System.Windows.Forms

Imports GarneTo.Utilitare.utilControale.sqlMarkParam
Imports GarneTo.DataSourceComponents
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.LucruCuFisiere

Imports GarneTo.Utilitare.modificareGrid

Partial Public Class frmDosarRaportare1
    Inherits System.Windows.Forms.Form

#Region "Niveluri filtrate"
    ' The structure levels filtrareTree sorts the tree rows by. fillTreeInvestitii loads these
    ' levels, and frmDosarRaportare_2012 filters the same levels as plain numbers.
    Private Const liviNivelNivel0Structura As Long = enum_NivelStructuri.Deviz
    Private Const liviNivelNivel1Structura As Long = enum_NivelStructuri.ListaEchipamente
    ''' <summary>
    ''' Settlement levels: filtrareTree checks these rows from cbDeconturi and, when cbInterval is
    ''' on, only if the row's Data falls in the chosen interval.
    ''' </summary>
    Private Const liviNivelNivel0ListaAchizitii As Long = enum_NivelStructuri.DecontDeviz
    Private Const liviNivelNivel1ListaAchizitii As Long = enum_NivelStructuri.DecontEchipament
    ''' <summary>
    ''' Monthly level, checked from cbExtraseResurseSP; btnRefreshDate also reads the date range of
    ''' these rows to fill the interval pickers.
    ''' </summary>
    Private Const liviNivelSituatiiLunare As Long = enum_NivelStructuri.DecontInvestitie
    ' Report folders under a settlement: they follow their parent's Checked state.
    Private Const liviNivelFacturiBazaFurnizoriEE As Long = enum_NivelStructuri.DecontDeviz_Note_de_Comanda_Suplimentara
    Private Const liviNivelFacturiBazaFurnizoriAA As Long = enum_NivelStructuri.DecontDeviz_Note_de_Renuntare
    Private Const liviNivelFacturiBazaFurnizoriCDMPR As Long = enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate
    Private Const liviNivelFacturiBazaFurnizoriIL As Long = enum_NivelStructuri.DecontDeviz_Rest_de_Realizat
    Private Const liviNivelFacturiBazaFurnizoriII As Long = enum_NivelStructuri.DecontDeviz_Situatie_de_plata
    Private Const liviNivelFacturiBazaBeneficiariEE As Long = enum_NivelStructuri.DecontEchipament_Note_de_Comanda_Suplimentara
    Private Const liviNivelFacturiBazaBeneficiariAA As Long = enum_NivelStructuri.DecontEchipament_Note_de_Renuntare
    Private Const liviNivelFacturiBazaBeneficiariCDMPR As Long = enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate
    Private Const liviNivelFacturiBazaBeneficiariIL As Long = enum_NivelStructuri.DecontEchipament_Rest_de_Realizat
    Private Const liviNivelFacturiBazaBeneficiariII As Long = enum_NivelStructuri.DecontEchipament_Situatie_de_plata
    ''' <summary>
    ''' These two sub-folder levels are in the same parent-copy group as the folder levels above
    ''' them.
    ''' </summary>
    Private Const lNivelDateInvestitie As Long = enum_NivelStructuri.DecontInvestitie_SubFolder_Cumulat
    Private Const lNivelNormeTransport As Long = enum_NivelStructuri.DecontInvestitie_SubFolder_Defalcat
#End Region

#Region "doar cele selectate in Tree"

    ''' <summary>
    ''' Each row's Checked comes from the form's filter controls, chosen by the row's Nivel. Rows
    ''' are visited in table order, so a folder row copies its parent's state as it is at that
    ''' moment. A parent must come before its children in _dtTree, or the child gets the parent's
    ''' old value.
    ''' </summary>
    Private Sub filtrareTree()
        ' Flag stays set while the rows are changed in code and is cleared before filterRes and
        ' filterCheck run.
        _incarcatDinCod = True
        ' Clearing the selection first means no tree node is selected while the Checked values are
        ' rewritten.
        trvInvestitii.SelectedNode = Nothing
        For Each rTree As DSDate.TreeViewSourceRow In _dtTree
            Select Case rTree.Nivel
                Case liviNivelNivel0Structura, liviNivelNivel1Structura
                    'obiecte
                    Select Case _tipFereastra
                        ' In these window types structure rows and equipment-list rows have
                        ' separate check boxes.
                        Case enum_TipFereastraInvestitii.Investitie, enum_TipFereastraInvestitii.Lista, _
                             enum_TipFereastraInvestitii.Sinteza
                            If rTree.Nivel = liviNivelNivel0Structura Then
                                rTree.Checked = cbDevize.Checked
                            ElseIf rTree.Nivel = liviNivelNivel1Structura Then
                                rTree.Checked = cbListeEchipamente.Checked
                            End If
                        Case enum_TipFereastraInvestitii.Deviz
                            rTree.Checked = cbOfertari.Checked
                        ' For these window types object rows keep whatever Checked state they
                        ' already have.
                        Case enum_TipFereastraInvestitii.DateInitiale, enum_TipFereastraInvestitii.EnergieElectrica, enum_TipFereastraInvestitii.CalculRepFin, _
                        enum_TipFereastraInvestitii.FunctionareInstalatii, enum_TipFereastraInvestitii.FurnizareEnElectrica, _
                        enum_TipFereastraInvestitii.TaxeConectare
                        Case Else
                            'nimic
                    End Select

                Case liviNivelNivel0ListaAchizitii, liviNivelNivel1ListaAchizitii
                    'deconturi
                    If cbInterval.Checked Then
                        ' The start is compared by date only. A row dated on either end day
                        ' passes, for example 01.03 to 31.03 keeps rows of 01.03 and 31.03. A row
                        ' outside the interval is unchecked even if cbDeconturi is on.
                        If rTree.Data.Date >= dtpDataInceput.Value.Date AndAlso rTree.Data.Date <= dtpDataSfarsit.Value Then
                            rTree.Checked = cbDeconturi.Checked
                        Else
                            rTree.Checked = False
                        End If
                    Else
                        rTree.Checked = cbDeconturi.Checked
                    End If

                Case liviNivelSituatiiLunare
                    'solduri
                    If cbInterval.Checked Then
                        ' Same interval test as for settlements, using the monthly-situation check
                        ' box.
                        If rTree.Data.Date >= dtpDataInceput.Value.Date AndAlso rTree.Data.Date <= dtpDataSfarsit.Value Then
                            rTree.Checked = cbExtraseResurseSP.Checked
                        Else
                            rTree.Checked = False
                        End If
                    Else
                        rTree.Checked = cbExtraseResurseSP.Checked
                    End If

                Case liviNivelFacturiBazaFurnizoriEE, liviNivelFacturiBazaFurnizoriAA, _
                liviNivelFacturiBazaFurnizoriCDMPR, liviNivelFacturiBazaFurnizoriIL, _
                liviNivelFacturiBazaFurnizoriII, liviNivelFacturiBazaBeneficiariEE, _
                liviNivelFacturiBazaBeneficiariAA, liviNivelFacturiBazaBeneficiariCDMPR, _
                liviNivelFacturiBazaBeneficiariIL, liviNivelFacturiBazaBeneficiariII, _
                lNivelDateInvestitie, lNivelNormeTransport
                    ' FindBycodNod looks up the parent by key, so the folder follows the parent
                    ' exactly as the parent was set earlier in this loop.
                    rTree.Checked = _dtTree.FindBycodNod(rTree.codParinte).Checked

                Case 1451, 1452, 1453, 1454, 1455, _
                1401, 1402, 1403, 1404, 1405
                    ' These levels sit two steps below the row that carries the filter, so the
                    ' state is taken from the grandparent through two key lookups.
                    rTree.Checked = _dtTree.FindBycodNod(_dtTree.FindBycodNod(rTree.codParinte).codParinte).Checked

                ' Rows of any other level keep their current Checked value.
                Case Else

            End Select
        Next

        ' Cleared before the filter calls so their own change handling is not suppressed.
        _incarcatDinCod = False

        filterRes()
        filterCheck()
    End Sub
#End Region

#Region "General"

    ''' <summary>
    ''' Fills the interval pickers with the earliest and latest Data among the monthly rows that are
    ''' direct children of the current investment.
    ''' </summary>
    Private Sub btnRefreshDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDate.Click
        Dim sql As String, cmd As SqlCommand

        ' MIN and MAX form an aggregate with no GROUP BY, so the query returns exactly one row
        ' even when nothing matches.
        sql = "SELECT     MIN(Data) AS DataInceputFiltrare, MAX(Data) AS DataSfarsitFiltrare" & vbCrLf & _
                 "FROM         Structura" & vbCrLf & _
                 "WHERE     (codParinte = @codParinte) AND (Nivel = @Nivel)"

        cmd = New SqlCommand(sql, New SqlConnection(utilDB.dataBaseConnectionString))
        ' The command timeout is set to the connection timeout of the same connection string.
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        cmd.Parameters.AddWithValue("@codParinte", _codStructuraInvestitie)
        cmd.Parameters.AddWithValue("@Nivel", liviNivelSituatiiLunare)

        Try
            cmd.Connection.Open()

            Dim reader As SqlDataReader = cmd.ExecuteReader()

            ' The single aggregate row is read without checking the result, because the query
            ' always returns one row.
            reader.Read()
            dtpDataInceput.Value = getDateValue(reader.Item("DataInceputFiltrare"))
            dtpDataSfarsit.Value = getDateValue(reader.Item("DataSfarsitFiltrare"))
            reader.Close()

        Finally
            ' Close errors are swallowed so that an exception from the query itself is the one
            ' that reaches the caller.
            Try
                cmd.Connection.Close()
            Catch
            End Try
        End Try

    End Sub


#End Region

    ''' <summary>
    ''' Enables the context-menu items for the current state of the folder grid.
    ''' </summary>
    Private Sub cmsDosarRaportare_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsDosarRaportare.Opening
        Dim randuri As List(Of DataGridViewRow)

        tsmiMutarePozitie.Enabled = Not IsNothing(dgvDosarRaportare.CurrentRow)

        randuri = randuriCuSelectie(dgvDosarRaportare)
        ' Print is enabled only when at least one row is selected.
        tsmiTipareste.Enabled = randuri.Count > 0

        ' The print item shows as checked only when every selected row has Tipareste set. The loop
        ' stops at the first row that does not. With no selection the value stays True, but the
        ' item is disabled anyway.
        Dim allChecked As Boolean = True
        For Each r As DataGridViewRow In randuri
            allChecked = allChecked AndAlso CBool(r.Cells(dgvtbc_Tipareste.Name).Value)
            If Not allChecked Then Exit For
        Next
        tsmiTipareste.Checked = allChecked
    End Sub

#Region "Meniu"

    ''' <summary>
    ''' Shared by both context menus: a click on an item does not close the menu, so several entries
    ''' can be toggled in one opening.
    ''' </summary>
    Private Sub cmsSaltPag_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsDosarRaportare.Closing, cmsAntet.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Chooses the tree menu entries from the level of the node that was right-clicked.
    ''' </summary>
    Private Sub cmsTreeDosarRaportare_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsTreeDosarRaportare.Opening
        Dim dstn As DataSourceTreeNode = nodSelectatPentruMenuContext

        If IsNothing(dstn) Then
            Exit Sub
        End If

        With dstn.DataSource
            ' Only the investment root offers selecting all objects; it also offers estimates and
            ' equipment lists.
            If .Nivel = enum_NivelStructuri.Investitie Then
                tsmiTreeSelecteazaObiecte.Enabled = True
                tsmiTreeSelecteazaObiecte.Visible = True
                tsmiTreeSelecteazaDevize.Enabled = True
                tsmiTreeSelecteazaDevize.Visible = True
                tsmiTreeSelectListEch.Enabled = True
                tsmiTreeSelectListEch.Visible = True
            ' Structure nodes below the root can select only their own estimates and equipment
            ' lists.
            ElseIf .Nivel > enum_NivelStructuri.Investitie AndAlso .Nivel < enum_NivelStructuri.StructuraMax Then
                tsmiTreeSelecteazaObiecte.Enabled = False
                tsmiTreeSelecteazaObiecte.Visible = False
                tsmiTreeSelecteazaDevize.Enabled = True
                tsmiTreeSelecteazaDevize.Visible = True
                tsmiTreeSelectListEch.Enabled = True
                tsmiTreeSelectListEch.Visible = True
            Else
                ' Any other level cancels the menu, so it does not open at all.
                e.Cancel = True

                tsmiTreeSelecteazaObiecte.Enabled = False
                tsmiTreeSelecteazaDevize.Enabled = False
                tsmiTreeSelecteazaObiecte.Visible = False
                tsmiTreeSelecteazaDevize.Visible = False
                tsmiTreeSelectListEch.Enabled = False
                tsmiTreeSelectListEch.Visible = False
            End If

        End With

    End Sub

#End Region

    ''' <summary>
    ''' Deletes the selected grid rows. Rows of the four codFisier values listed here are deleted at
    ''' once. For the others, the matching report in _dtRapoartePosibile is deselected first, and
    ''' then the row is removed in the second pass.
    ''' </summary>
    Private Sub mnuStrergere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStrergere.Click, tsb___Stergere.Click
        Dim sPozitiiDeSters As String = getPozitiiSelectate()
        If sPozitiiDeSters.Length > 0 Then

            Dim rDosar As dtDosarRaportareRow, sFilter As String, rTree As DSDate.TreeViewSourceRow

            For Each rDosar In _dtDosarRaportare.Select("Pozitia IN(" & sPozitiiDeSters & ")")
                If rDosar.codFisier = 8001 OrElse rDosar.codFisier = 5001 OrElse rDosar.codFisier = 6001 OrElse rDosar.codFisier = 7001 Then
                    rDosar.Delete()
                Else
                    ' The tree node key is rebuilt from the file code and the structure code. For
                    ' example, codFisier 3 with codStructura 42 gives codNod 300000000000000042.
                    sFilter = "codParinte=" & rDosar.codStructura & " AND codNod=" & rDosar.codFisier * 100000000000000000 + rDosar.codStructura

                    For Each rTree In _dtRapoartePosibile.Select(sFilter)
                        rTree.Selected = False
                    Next
                End If
            Next

            ' Select skips rows already deleted in the first pass, so this pass removes only the
            ' remaining selected rows.
            For Each rDosar In _dtDosarRaportare.Select("Pozitia IN(" & sPozitiiDeSters & ")")
                rDosar.Delete()
            Next
            filterRes()
            SalvareEnabled = True
        End If

    End Sub

    ''' <summary>
    ''' Asks whether only rows checked for printing are numbered, then hands the page count to the
    ''' background worker, starting from the first row's PaginaStart.
    ''' </summary>
    Private Sub btnCalculPagini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculPagini.Click, CalculPaginiToolStripMenuItem.Click

        Dim bTipar As Boolean

        bTipar = MessageBox.Show("Doriti numerotarea doar a rapoartelor bifate pentru tiparire?", _
                                 "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes

        ' The question is asked first, so an empty grid still shows it before the method returns.
        If Not dgvDosarRaportare.RowCount > 0 Then
            Exit Sub
        End If

        Me.startProgress("Numerotare Rapoarte", "       Calcularea numarului de pagini pentru rapoarte ")

        objDeschrap = New clsOpenRapoarteDosarRaportare(enum_actiuneDosarRaportare_TipRaportare.Calcul, Nothing, _demo, True, bTipar)

        objDeschrap.paginaStartCurenta = getLongValue(dgvDosarRaportare.Rows(0).Cells(dgvtbc_PaginaStart.Name).Value)

        ' The worker object goes in as the argument; DoWork takes it back from e.Argument.
        bgwDosarRaportare.RunWorkerAsync(objDeschrap)

        ' RunWorkerAsync returns at once; the UI thread only waits a fixed two seconds and does
        ' not wait for the worker to finish.
        System.Threading.Thread.Sleep(2000)

        Me.Cursor = Cursors.Default

        SalvareEnabled = True
    End Sub

    ''' <summary>
    ''' Inserts a page-break row whose NrPaginiRaport is the page count typed in the dialog, then
    ''' renumbers the pages.
    ''' </summary>
    Private Sub mnuAdaugaSaltPagina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdaugaSaltPagina.Click
        Dim x As New msgSaltPagina

        If x.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim poz As Long = 1

            ' With a current row the break takes that row's position. For example, with positions
            ' 1 to 5 and the cursor on 3, rows 3, 4 and 5 become 4, 5 and 6, and the break gets 3.
            If Not IsNothing(dgvDosarRaportare.CurrentCell) AndAlso dgvDosarRaportare.CurrentCell.RowIndex >= 0 Then
                poz = dgvDosarRaportare.Rows(dgvDosarRaportare.CurrentCell.RowIndex).Cells(dgvtbc_Pozitia.Name).Value

                Dim rDosar As dtDosarRaportareRow

                ' Rows are shifted from the highest position down, so no row is given a position
                ' that another row still holds at that moment.
                For Each rDosar In _dtDosarRaportare.Select("Pozitia >= " & poz, "Pozitia DESC")
                    If rDosar.Pozitia >= poz Then
                        rDosar.Pozitia += 1
                    End If
                Next

            Else
                Dim maxPoz As Long = 0
                Dim rDosar As dtDosarRaportareRow

                ' With no current cell the break goes after the last row: poz is still 1 here, so
                ' this finds the highest position in the table. An empty table gives position 1.
                For Each rDosar In _dtDosarRaportare.Select("Pozitia >= " & poz, "Pozitia DESC")
                    If rDosar.Pozitia > maxPoz Then
                        maxPoz = rDosar.Pozitia
                    End If
                Next

                poz = maxPoz + 1
            End If

            ' Page-break rows use the current investment as codStructura and start at page "0".
            _dtDosarRaportare.AdddtDosarRaportareRow(_codStructuraInvestitie, enum_SimbolFisier.SaltInPagina, "Salt in pagina", "Salt in pagina", _
                                                     True, True, poz, "0", x.numarPagini.ToString, 0, 0, "", "", 0, "", "")

            SalvareEnabled = True

            renumerotarePagini()
        End If
    End Sub

    ''' <summary>
    ''' Inserts a one-page blank-page row, with the same position rules as the page break: at the
    ''' current row, or after the last row when there is none.
    ''' </summary>
    Private Sub mnuAddPagAlba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddPagAlba.Click

        Dim poz As Long = 1

        If Not IsNothing(dgvDosarRaportare.CurrentCell) AndAlso dgvDosarRaportare.CurrentCell.RowIndex >= 0 Then
            poz = dgvDosarRaportare.Rows(dgvDosarRaportare.CurrentCell.RowIndex).Cells(dgvtbc_Pozitia.Name).Value

            Dim rDosar As dtDosarRaportareRow

            For Each rDosar In _dtDosarRaportare.Select("Pozitia >= " & poz, "Pozitia DESC")
                If rDosar.Pozitia >= poz Then
                    rDosar.Pozitia += 1
                End If
            Next

        Else
            Dim maxPoz As Long = 0
            Dim rDosar As dtDosarRaportareRow

            For Each rDosar In _dtDosarRaportare.Select("Pozitia >= " & poz, "Pozitia DESC")
                If rDosar.Pozitia > maxPoz Then
                    maxPoz = rDosar.Pozitia
                End If
            Next

            poz = maxPoz + 1
        End If

        _dtDosarRaportare.AdddtDosarRaportareRow(_codStructuraInvestitie, enum_SimbolFisier.PaginaAlba, "Pagina alba", "Pagina alba", _
                                                 True, True, poz, "0", "1", 0, 0, "", "", 0, "", "")

        SalvareEnabled = True

        renumerotarePagini()
    End Sub

    ''' <summary>
    ''' Double-click on the grid and the menu item both open the report, but only when
    ''' AreDreptSaDeschidaRaport allows it.
    ''' </summary>
    Private Sub tsmiDeschidRaport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvDosarRaportare.DoubleClick, tsmiDeschidRaport.Click
        If AreDreptSaDeschidaRaport Then
            OpenRaport()
        End If
    End Sub

    ''' <summary>
    ''' Adds an external document from the attachments dialog as an image row at the current or
    ''' selected grid position. The dialog is reused while the user returns Retry without choosing a
    ''' file, and disposed at the end.
    ''' </summary>
    Private Sub mnuAddImagine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddImagine.Click
        'Cream un dosar input record in dgv
        '------------------------------------

        Dim poz As Long, frmImportDocExt As frmComponenteAnexe, bCont As Boolean

        poz = 1

        frmImportDocExt = New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.DocumenteExterne, True)

        bCont = True
        While bCont
            bCont = False

            ' Only a Retry result adds a row; any other result ends the loop with nothing added.
            If frmImportDocExt.ShowDialog = Windows.Forms.DialogResult.Retry Then
                If frmImportDocExt.dgvDocumenteExterne.SelectedRows.Count = 0 AndAlso IsNothing(frmImportDocExt.dgvDocumenteExterne.CurrentRow) Then
                    MessageBox.Show("Selectati fisierul din colectie.")
                    ' Setting bCont makes the loop show the dialog again so the user can choose a
                    ' file.
                    bCont = True
                    Continue While
                End If

                If dgvDosarRaportare.Rows.Count = 0 Then
                    poz = 1
                ElseIf dgvDosarRaportare.SelectedRows.Count = 0 Then
                    poz = dgvDosarRaportare.CurrentRow.Cells(dgvtbc_Pozitia.Name).Value
                Else
                    poz = dgvDosarRaportare.SelectedRows(0).Cells(dgvtbc_Pozitia.Name).Value
                End If

                Dim rDosar As dtDosarRaportareRow

                For Each rDosar In _dtDosarRaportare.Select("Pozitia >= " & poz, "Pozitia DESC")
                    If rDosar.Pozitia >= poz Then
                        rDosar.Pozitia += 1
                    End If
                Next

                'SI ADAUGAM UN RAND IN DGV, DOSAR RAPORTARE
                '-----------------------------------------
                Dim i As DataGridViewRow
                Dim bR As Boolean = True

                ' The selected row takes priority over the current row; the check before this
                ' point ensures one of them exists.
                If bR AndAlso frmImportDocExt.dgvDocumenteExterne.SelectedRows.Count > 0 Then
                    i = frmImportDocExt.dgvDocumenteExterne.SelectedRows(0)
                ElseIf bR AndAlso Not IsNothing(frmImportDocExt.dgvDocumenteExterne.CurrentRow) Then
                    i = frmImportDocExt.dgvDocumenteExterne.CurrentRow
                Else
                    Throw New Exception("Cum a reusit!!!")
                End If

                ' Image rows use -1 as codStructura; their name and description come from the
                ' third and fourth cells of the chosen document row.
                _dtDosarRaportare.AdddtDosarRaportareRow(-1, enum_SimbolFisier.ImportImagine, i.Cells(2).Value.ToString, i.Cells(3).Value.ToString, _
                                                         True, True, poz, "0", "1", 0, 0, "", "", 0, "", "")
                SalvareEnabled = True

                renumerotarePagini()
            End If

        End While

        frmImportDocExt.Dispose()

    End Sub

    ''' <summary>
    ''' Appends a single table-of-contents row at the end of the folder. A second one is refused
    ''' with a message.
    ''' </summary>
    Private Sub AdaugareCuprinsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles AdaugareCuprinsToolStripMenuItem.Click, tsbAdaugareCuprins.Click
        If _dtDosarRaportare.Select("codFisier=" & enum_SimbolFisier.Cuprins).Length > 0 Then
            MessageBox.Show("Raportul Cuprins este deja in acest dosar de raportare...", "Cuprins", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim rNouCuprins As dsDosarRaportare.dtDosarRaportareRow

        rNouCuprins = _dtDosarRaportare.NewdtDosarRaportareRow()
        rNouCuprins.codStructura = _codStructuraInvestitie
        rNouCuprins.codFisier = enum_SimbolFisier.Cuprins
        rNouCuprins.Denumire = "Cuprins"
        ' The description is the text of the tree's first root node.
        rNouCuprins.Descriere = trvInvestitii.Nodes(0).Text

        rNouCuprins.IncludeInCuprins = True
        rNouCuprins.Tipareste = True

        ' The row goes after the current highest position.
        rNouCuprins.Pozitia = getLongValue(_dtDosarRaportare.Compute("MAX(pozitia)", "")) + 1

        rNouCuprins.PaginaStart = "0"
        rNouCuprins.NrPaginiRaport = "0"

        rNouCuprins.Icon = 0
        rNouCuprins.SimbolRap = "Cuprins"

        rNouCuprins.PozitieStruct = 1
        rNouCuprins.PozitieConcatenat = "1"

        ' codDosarRaportare is set by column name to tie the row to the open folder.
        rNouCuprins.Item("codDosarRaportare") = _codDosarRaportare

        _dtDosarRaportare.AdddtDosarRaportareRow(rNouCuprins)
        SalvareEnabled = True
    End Sub


    ''' <summary>
    ''' Works only when the investment root is selected: it clears all checks, then checks every
    ''' structure row whose level is strictly between Investitie and StructuraMax.
    ''' </summary>
    Private Sub tsmiTreeSelecteazaObiecte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTreeSelecteazaObiecte.Click
        If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <> enum_NivelStructuri.Investitie Then
            Exit Sub
        End If

        tsbtnDeselAll_Click(sender, e)

        For Each r As TreeViewSourceRow In _dtTree.Select("Nivel>" & enum_NivelStructuri.Investitie & " AND Nivel<" & enum_NivelStructuri.StructuraMax)
            r.Checked = True
        Next
        filterRes()
        filterCheck()
    End Sub
    ''' <summary>
    ''' From the root it checks every estimate and measurement row in the whole tree. From a lower
    ''' node it checks only those that are direct children of that node. Both paths clear all checks
    ''' first.
    ''' </summary>
    Private Sub tsmiTreeSelecteazaDevize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTreeSelecteazaDevize.Click

        If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enum_NivelStructuri.Investitie Then
            tsbtnDeselAll_Click(sender, e)

            For Each r As TreeViewSourceRow In _dtTree.Select("Nivel=" & enum_NivelStructuri.Deviz & " OR Nivel=" & enum_NivelStructuri.Antemasurator)
                r.Checked = True
            Next
            filterRes()
            filterCheck()
        Else
            tsbtnDeselAll_Click(sender, e)

            For Each r As TreeViewSourceRow In _dtTree.Select("codParinte=" & trvInvestitii.SelectedDataSourceNode.codNod & " AND (Nivel=" & enum_NivelStructuri.Deviz & " OR Nivel=" & enum_NivelStructuri.Antemasurator & ")")
                r.Checked = True
            Next
            filterRes()
            filterCheck()
        End If

    End Sub
    ''' <summary>
    ''' Same as selecting estimates, but for equipment-list rows: every one in the tree from the
    ''' root, or only direct children of the selected node.
    ''' </summary>
    Private Sub tsmiTreeSelectListEch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTreeSelectListEch.Click

        If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enum_NivelStructuri.Investitie Then
            tsbtnDeselAll_Click(sender, e)
            For Each r As TreeViewSourceRow In _dtTree.Select("Nivel=" & enum_NivelStructuri.ListaEchipamente)
                r.Checked = True
            Next
            filterRes()
            filterCheck()
        Else
            tsbtnDeselAll_Click(sender, e)

            For Each r As TreeViewSourceRow In _dtTree.Select("codParinte=" & trvInvestitii.SelectedDataSourceNode.codNod & " AND Nivel=" & enum_NivelStructuri.ListaEchipamente)
                r.Checked = True
            Next
            filterRes()
            filterCheck()
        End If

    End Sub


#Region "Sortare"
    ''' <summary>
    ''' Renumbers Pozitia from 1 in order of structure position, then description, then name.
    ''' </summary>
    Private Sub tsmiSorteazaPozitieStructura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSorteazaPozitieStructura.Click
        Dim rowD As dtDosarRaportareRow

        ' Every position is first moved up by a large offset so the new numbers 1..n never meet a
        ' row that still has its old number. For example, positions 1 and 2 become 1000000001 and
        ' 1000000002 before being set to 1 and 2 in the new order.
        For Each rowD In _dtDosarRaportare.Select("")
            rowD.Pozitia = rowD.Pozitia + 1000000000
        Next

        Dim iPoz As Integer = 0

        For Each rowD In _dtDosarRaportare.Select("", "PozitieConcatenat, Descriere, Denumire")
            iPoz = iPoz + 1
            rowD.Pozitia = iPoz
        Next

        SalvareEnabled = True
    End Sub
    ''' <summary>
    ''' Same two-step renumbering, ordered by description first, then name and structure position.
    ''' </summary>
    Private Sub tsmiSorteazaDenumireStructura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSorteazaDenumireStructura.Click

        Dim rowD As dtDosarRaportareRow

        For Each rowD In _dtDosarRaportare.Select("")
            rowD.Pozitia = rowD.Pozitia + 1000000000
        Next

        Dim iPoz As Integer = 0

        For Each rowD In _dtDosarRaportare.Select("", "Descriere, Denumire, PozitieConcatenat")
            iPoz = iPoz + 1
            rowD.Pozitia = iPoz
        Next

        SalvareEnabled = True
    End Sub
    ''' <summary>
    ''' Same two-step renumbering, ordered by report name first, then structure position and
    ''' description.
    ''' </summary>
    Private Sub tsmiSorteazaDenumireRaport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSorteazaDenumireRaport.Click

        Dim rowD As dtDosarRaportareRow

        For Each rowD In _dtDosarRaportare.Select("")
            rowD.Pozitia = rowD.Pozitia + 1000000000
        Next

        Dim iPoz As Integer = 0

        For Each rowD In _dtDosarRaportare.Select("", "Denumire, PozitieConcatenat, Descriere")
            iPoz = iPoz + 1
            rowD.Pozitia = iPoz
        Next

        SalvareEnabled = True
    End Sub
#End Region

    ''' <summary>
    ''' Runs on the worker thread. Disabling the controls is sent to the UI thread through Invoke,
    ''' and any failure there is ignored so the report work still runs.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
    Handles bgwDosarRaportare.DoWork
        Try
            Me.Invoke(New MethodInvoker(AddressOf dezactivareControale))
        Catch

        End Try

        Dim objDschRap As clsOpenRapoarteDosarRaportare

        objDschRap = e.Argument
        ' The worker object gets the background worker, the folder table and its own DoarSelectie
        ' value, which comes from the Yes or No answer given when it was created.
        objDschRap.Start(Me.bgwDosarRaportare, Me._dtDosarRaportare, objDschRap.DoarSelectie)
    End Sub

    ''' <summary>
    ''' Disables each top-level control of the form except Panel1. Controls inside a disabled
    ''' container are disabled with it.
    ''' </summary>
    Private Sub dezactivareControale()
        Dim ctr As Control
        For Each ctr In Me.Controls
            If ctr.Name <> Me.Panel1.Name Then
                ctr.Enabled = False
            End If
        Next
    End Sub
End Class
