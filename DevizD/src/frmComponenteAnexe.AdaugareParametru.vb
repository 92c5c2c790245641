' Handles the context-menu commands of the annex-components form. These commands add, rename and
' delete category nodes in whichever tree page is active, clear search-key and filter-criteria
' categories, and add detail rows to the active page's grid. Each handler branches on
' FereastraSelectata and works on that page's TreeViewSourceRow table and its detail DataTable.
' Adding on a level-1 tree node goes through tsmiAdaugareGrid_Click, which on the parameters page
' opens frmAddModifParamNC; that dialog's AdaugareSolicitata event then appends one ParametriiNC
' row per request. Option Compare Text makes string "=" comparisons here, such as the symbol match
' in initializareDrParametri, case-insensitive.
Option Compare Text

Imports System.IO
Imports GarneTo.DataSourceComponents

Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

#Region "Dataset"


    ''' <summary>
    ''' Behaviour depends on the level of the selected node. On a level-0 node it asks for a name
    ''' and appends a new category row to the page's tree table, with node text and tooltip both set
    ''' to that name. On a level-1 node it adds a detail row through the grid handler instead. With
    ''' no selected node nothing is added, but TabSelectat is still flagged below.
    ''' </summary>
    Private Sub tsmiAdaugareTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareTree.Click
        Select Case FereastraSelectata
            Case PaginaInitiala.UM
                If Not IsNothing(trvUM.SelectedNode) Then
                    Select Case trvUM.SelectedNode.Level
                        Case 0
                            Dim frm As New GarneTo.Utilitare.frmEditNod("Adaugare categorie UM", String.Empty, True)
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                ' The new node code comes from clsGetCod, which receives both the
                                ' stored table and column names and the in-memory tree table with
                                ' its codNod column. The remaining AddTreeViewSourceRow arguments
                                ' are fixed values shared by every page: colour "Black" and Today
                                ' for the three date fields.
                                Dim CodNod As Long = New GarneTo.Utilitare.clsGetCod("CategoriiUM", "codCategorie", dtTreeUm, dtTreeUm.codNodColumn.ColumnName, String.Empty).getCodMax
                                dtTreeUm.AddTreeViewSourceRow(CodNod, 0, frm.Denumire, frm.Denumire, "Black", 0, 0, False, 0, String.Empty, False, 0, False, False, 0, String.Empty, 0, 0, 0, False, "", Today, Today, Today, False, Decimal.Zero)
                            End If
                        Case 1
                            ' The same sender and e are passed on, so the grid handler runs as if
                            ' its own menu item had been clicked. It also sets
                            ' TabSelectat.Modificat.
                            Me.tsmiAdaugareGrid_Click(sender, e)
                    End Select

                End If

            Case PaginaInitiala.FiseTehnice
                If Not IsNothing(trvFiseTehnice.SelectedNode) Then
                    Select Case trvFiseTehnice.SelectedNode.Level
                        Case 0
                            Dim frm As New GarneTo.Utilitare.frmEditNod("Adaugare colectie fise", String.Empty, True)
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim CodNod As Long = New GarneTo.Utilitare.clsGetCod("ColectiiFise", "codColectie", dtTreeFiseTehnice, dtTreeFiseTehnice.codNodColumn.ColumnName, String.Empty).getCodMax
                                dtTreeFiseTehnice.AddTreeViewSourceRow(CodNod, 0, frm.Denumire, frm.Denumire, "Black", 0, 0, False, 0, "", False, 0, False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, Decimal.Zero)
                            End If
                        Case 1
                            Me.tsmiAdaugareGrid_Click(sender, e)
                    End Select

                End If

            Case PaginaInitiala.DocumenteExterne
                If Not IsNothing(trvDocumenteExterne.SelectedNode) Then
                    Select Case trvDocumenteExterne.SelectedNode.Level
                        Case 0
                            Dim frm As New GarneTo.Utilitare.frmEditNod("Adaugare colectie documente", String.Empty, True)
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim CodNod As Long = New GarneTo.Utilitare.clsGetCod("ColectiiDocumente", "codColectie", dtTreeDocumenteExterne, dtTreeDocumenteExterne.codNodColumn.ColumnName, String.Empty).getCodMax
                                dtTreeDocumenteExterne.AddTreeViewSourceRow(CodNod, 0, frm.Denumire, frm.Denumire, "Black", 0, 0, False, 0, "", False, 0, False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, Decimal.Zero)
                            End If
                        Case 1
                            Me.tsmiAdaugareGrid_Click(sender, e)
                    End Select

                End If

            Case PaginaInitiala.NoteSubsol
                If Not IsNothing(trvNoteSubsol.SelectedNode) Then
                    Select Case trvNoteSubsol.SelectedNode.Level
                        Case 0
                            Dim frm As New GarneTo.Utilitare.frmEditNod("Adaugare colectie note", String.Empty, True)
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim CodNod As Long = New GarneTo.Utilitare.clsGetCod("ColectiiNote", "codColectie", dtTreeNoteSubsol, dtTreeNoteSubsol.codNodColumn.ColumnName, String.Empty).getCodMax
                                dtTreeNoteSubsol.AddTreeViewSourceRow(CodNod, 0, frm.Denumire, frm.Denumire, "Black", 0, 0, False, 0, "", False, 0, False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, Decimal.Zero)
                            End If
                        Case 1
                            Me.tsmiAdaugareGrid_Click(sender, e)
                    End Select

                End If

            Case PaginaInitiala.IndiciRecapitulatii
                If Not IsNothing(trvIndiciRecapitulatie.SelectedNode) Then
                    Select Case trvIndiciRecapitulatie.SelectedNode.Level
                        Case 0
                            Dim frm As New GarneTo.Utilitare.frmEditNod("Adaugare categorie indici", String.Empty, True)
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                ' This page asks clsGetCod for getCod, while the other pages call
                                ' getCodMax. Keep each page's call as it is when editing this
                                ' block.
                                Dim CodNod As Long = New GarneTo.Utilitare.clsGetCod("CategoriiIndici", "codCategorie", dtTreeIndiciRecapitulatie, dtTreeIndiciRecapitulatie.codNodColumn.ColumnName, String.Empty).getCod
                                dtTreeIndiciRecapitulatie.AddTreeViewSourceRow(CodNod, 0, frm.Denumire, frm.Denumire, "Black", 0, 0, False, 0, String.Empty, False, 0, False, False, 0, String.Empty, 0, 0, 0, False, "", Today, Today, Today, False, Decimal.Zero)
                            End If
                        Case 1
                            Me.tsmiAdaugareGrid_Click(sender, e)
                    End Select
                End If

            Case PaginaInitiala.Parametrii
                If Not IsNothing(trvParametrii.SelectedNode) Then
                    Select Case trvParametrii.SelectedNode.Level
                        Case 0
                            Dim frm As New GarneTo.Utilitare.frmEditNod("Adaugare categorie de parametri", String.Empty, True)
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim CodNod As Long = New GarneTo.Utilitare.clsGetCod("CategoriiParametri", "codCategorie", dtTreeParametri, dtTreeParametri.codNodColumn.ColumnName, String.Empty).getCodMax
                                dtTreeParametri.AddTreeViewSourceRow(CodNod, 0, frm.Denumire, frm.Denumire, "Black", 0, 0, False, 0, String.Empty, False, 0, False, False, 0, String.Empty, 0, 0, 0, False, "", Today, Today, Today, False, Decimal.Zero)
                            End If
                        Case 1
                            Me.tsmiAdaugareGrid_Click(sender, e)
                    End Select
                End If
            ' An unexpected page only gets a message box and no exception, so execution still
            ' reaches the Modificat assignment below.
            Case Else
                MessageBox.Show(FereastraSelectata.ToString & " nu trebuie sa aiba activat meniul de adaugare", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select

        ' This runs after every branch, including a cancelled dialog or a missing selection, so
        ' running the command always marks the current tab as changed.
        TabSelectat.Modificat = True

    End Sub

    ''' <summary>
    ''' Renames the selected category through the same frmEditNod dialog, prefilled with the node's
    ''' current text. Denumire and ToolTip are both overwritten so they stay equal, as they are when
    ''' a node is added. UM and Parametrii take the row directly from
    ''' SelectedDataSourceNode.DataSource, while the other pages look it up with
    ''' FindBycodNod(GetCodNod); both routes give the TreeViewSourceRow behind the selected node.
    ''' </summary>
    Private Sub tsmiModificareTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificareTree.Click
        Select Case FereastraSelectata
            Case PaginaInitiala.UM
                Dim frm As New GarneTo.Utilitare.frmEditNod("Editare categorii UM", trvUM.SelectedNode.Text, True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim dr As DSDate.TreeViewSourceRow = trvUM.SelectedDataSourceNode.DataSource
                    dr.Denumire = frm.Denumire
                    dr.ToolTip = frm.Denumire
                End If

            Case PaginaInitiala.FiseTehnice
                Dim frm As New GarneTo.Utilitare.frmEditNod("Editare colectie fise", trvFiseTehnice.SelectedNode.Text, True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim dr As DSDate.TreeViewSourceRow = dtTreeFiseTehnice.FindBycodNod(trvFiseTehnice.GetCodNod)
                    dr.Denumire = frm.Denumire
                    dr.ToolTip = frm.Denumire
                End If

            Case PaginaInitiala.DocumenteExterne
                Dim frm As New GarneTo.Utilitare.frmEditNod("Editare colectie documente", trvDocumenteExterne.SelectedNode.Text, True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim dr As DSDate.TreeViewSourceRow = dtTreeDocumenteExterne.FindBycodNod(trvDocumenteExterne.GetCodNod)
                    dr.Denumire = frm.Denumire
                    dr.ToolTip = frm.Denumire
                End If

            Case PaginaInitiala.NoteSubsol
                Dim frm As New GarneTo.Utilitare.frmEditNod("Editare colectie note", trvNoteSubsol.SelectedNode.Text, True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim dr As DSDate.TreeViewSourceRow = dtTreeNoteSubsol.FindBycodNod(trvNoteSubsol.GetCodNod)
                    dr.Denumire = frm.Denumire
                    dr.ToolTip = frm.Denumire
                End If

            Case PaginaInitiala.IndiciRecapitulatii
                Dim frm As New GarneTo.Utilitare.frmEditNod("Editare categorie indici recapitulatie", trvIndiciRecapitulatie.SelectedNode.Text, True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim dr As DSDate.TreeViewSourceRow = dtTreeIndiciRecapitulatie.FindBycodNod(trvIndiciRecapitulatie.GetCodNod)
                    dr.Denumire = frm.Denumire
                    dr.ToolTip = frm.Denumire
                End If

            Case PaginaInitiala.Parametrii
                Dim frm As New GarneTo.Utilitare.frmEditNod("Editare categorie parametri", trvParametrii.SelectedNode.Text, True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim dr As DSDate.TreeViewSourceRow = trvParametrii.SelectedDataSourceNode.DataSource
                    dr.Denumire = frm.Denumire
                    dr.ToolTip = frm.Denumire
                End If
            Case Else
                MessageBox.Show(FereastraSelectata.ToString & " nu trebuie sa aiba activat meniul de modificare", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select

        ' The tab is flagged even when the dialog was cancelled and nothing changed.
        TabSelectat.Modificat = True
    End Sub

    ''' <summary>
    ''' After a Yes confirmation, deletes every detail row whose category or collection code equals
    ''' the selected node's code, then deletes the node's tree row. For example, with node code 7 on
    ''' the notes page, every note row with codColectie = 7 is deleted before tree row 7. UM and
    ''' Parametrii use Rows.Remove, which takes the rows out of the table without leaving a pending
    ''' deletion. The other pages use Delete(), which marks existing rows Deleted and drops rows
    ''' that were only Added.
    ''' </summary>
    Private Sub tsmiStergereTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereTree.Click
        If MessageBox.Show("Sigur stergeti?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' Only the Parametrii branch fills this list.
            Dim lstDrDeSters As New List(Of DataRow)

            Select Case FereastraSelectata
                Case PaginaInitiala.UM
                    Dim CodNod As Long = trvUM.GetCodNod
                    ' Select() returns an array copy of the rows, so removing rows inside this
                    ' loop does not disturb the enumeration.
                    For Each dr As DataRow In dtUM.Select
                        ' The RowState check keeps the code from reading the Current version of a
                        ' row already marked Deleted, which DataRow does not allow.
                        If dr.RowState <> DataRowState.Deleted AndAlso GarneTo.Utilitare.Optim.getLongValue(dr("codCategorie", DataRowVersion.Current)) = CodNod Then
                            dtUM.Rows.Remove(dr)
                        End If
                    Next
                    ' The tree row is deleted only after its detail rows, so no remaining detail
                    ' row still refers to the removed category code.
                    CType(dtTreeUm.FindBycodNod(CodNod), DSDate.TreeViewSourceRow).Delete()

                Case PaginaInitiala.FiseTehnice
                    Dim CodNod As Long = trvFiseTehnice.GetCodNod
                    For Each dr As DataRow In dtFiseTehnice.Select
                        If dr.RowState <> DataRowState.Deleted AndAlso GarneTo.Utilitare.Optim.getLongValue(dr("codColectie", DataRowVersion.Current)) = CodNod Then
                            dr.Delete()
                        End If
                    Next

                    CType(dtTreeFiseTehnice.FindBycodNod(CodNod), DSDate.TreeViewSourceRow).Delete()

                Case PaginaInitiala.DocumenteExterne
                    Dim CodNod As Long = trvDocumenteExterne.GetCodNod
                    For Each dr As DataRow In dtDocumenteExterne.Select
                        If dr.RowState <> DataRowState.Deleted AndAlso GarneTo.Utilitare.Optim.getLongValue(dr("codColectie")) = CodNod Then
                            dr.Delete()
                        End If
                    Next

                    CType(dtTreeDocumenteExterne.FindBycodNod(CodNod), DSDate.TreeViewSourceRow).Delete()

                Case PaginaInitiala.NoteSubsol
                    Dim CodNod As Long = trvNoteSubsol.GetCodNod
                    For Each dr As DataRow In dtNoteSubsol.Select
                        If dr.RowState <> DataRowState.Deleted AndAlso GarneTo.Utilitare.Optim.getLongValue(dr("codColectie")) = CodNod Then
                            dr.Delete()
                        End If
                    Next

                    ' This looks up the node code again through GetCodNod; it is the same value
                    ' already held in CodNod.
                    CType(dtTreeNoteSubsol.FindBycodNod(trvNoteSubsol.GetCodNod), DSDate.TreeViewSourceRow).Delete()

                Case PaginaInitiala.IndiciRecapitulatii
                    Dim CodNod As Long = trvIndiciRecapitulatie.GetCodNod
                    For Each dr As DataRow In dtIndiciRecapitulatie.Select
                        If dr.RowState <> DataRowState.Deleted AndAlso GarneTo.Utilitare.Optim.getLongValue(dr("codCategorie")) = CodNod Then
                            dr.Delete()
                        End If
                    Next

                    CType(dtTreeIndiciRecapitulatie.FindBycodNod(CodNod), DSDate.TreeViewSourceRow).Delete()

                Case PaginaInitiala.Parametrii
                    Dim CodNod As Long = trvParametrii.GetCodNod
                    ' This loop walks Rows directly rather than a Select() copy, so removing rows
                    ' here would change the collection during enumeration. The matches are
                    ' therefore collected first and removed in the second loop.
                    For Each dr As DataRow In dtParametri.Rows
                        If dr.RowState <> DataRowState.Deleted AndAlso dr.RowState <> DataRowState.Detached AndAlso GarneTo.Utilitare.Optim.getLongValue(dr("codCategorie")) = CodNod Then
                            lstDrDeSters.Add(dr)
                        End If
                    Next

                    For Each dr As DataRow In lstDrDeSters
                        dtParametri.Rows.Remove(dr)
                    Next
                    CType(dtTreeParametri.FindBycodNod(CodNod), DSDate.TreeViewSourceRow).Delete()

                Case Else
                    MessageBox.Show(FereastraSelectata.ToString & " nu trebuie sa aiba activat meniul de stergere", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Select

            ' The tab is flagged only when the user answered Yes, including the unexpected-page
            ' case.
            TabSelectat.Modificat = True

        End If


    End Sub

    ''' <summary>
    ''' Empties a category on the search-key or filter-criteria page. On a level-0 node it clears
    ''' the whole table with Rows.Clear, which removes rows without marking them Deleted. On a
    ''' level-1 node it Deletes only the matching rows. Unlike the other handlers, it flags the
    ''' specific tab page (tpCheiCautare or tpCriteriiFiltrare) and only after something was
    ''' cleared.
    ''' </summary>
    Private Sub tsmiGolire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGolire.Click
        Select Case FereastraSelectata
            Case PaginaInitiala.CheiCautare
                If Not IsNothing(trvCheiCautare.SelectedNode) Then
                    Select Case trvCheiCautare.SelectedNode.Level
                        Case 0
                            dtCheiCautare.Rows.Clear()
                            tpCheiCautare.Modificat = True
                        Case 1
                            ' Search keys are grouped by the Tabela column, and the filter is
                            ' built from the node's text. For example, a node captioned Articole
                            ' gives "Tabela = 'Articole'". Select returns an array, so calling
                            ' Delete inside the loop is allowed.
                            For Each dr As DataRow In dtCheiCautare.Select("Tabela = '" & trvCheiCautare.SelectedNode.Text & "'")
                                dr.Delete()
                            Next
                            tpCheiCautare.Modificat = True
                        Case Else
                            ' Search keys have only two levels, so a deeper node throws here. On
                            ' the criteria page a deeper node falls through and does nothing.
                            Throw New Exception("De cand exista mai multe subcategorii?")
                    End Select
                End If


            Case PaginaInitiala.CriteriiFiltrare
                If Not IsNothing(trvCriteriiFiltrare.SelectedNode) Then
                    Select Case trvCriteriiFiltrare.SelectedNode.Level
                        Case 0
                            dtCriteriiFiltrare.Rows.Clear()
                            tpCriteriiFiltrare.Modificat = True
                        Case 1
                            ' Filter criteria are matched by category code rather than by caption.
                            ' For example, node code 3 gives the filter "codCategorie = 3".
                            For Each dr As DataRow In dtCriteriiFiltrare.Select("codCategorie = " & trvCriteriiFiltrare.SelectedDataSourceNode.codNod)
                                dr.Delete()
                            Next
                            tpCriteriiFiltrare.Modificat = True
                    End Select
                End If

            Case Else
                ' Any other page throws here instead of showing the message box that the tree
                ' handlers use.
                Throw New Exception("Meniul de golire categorie trebuie sa fie activ doar din chei de cautare, nu din " & FereastraSelectata.ToString)
        End Select
    End Sub

#End Region

#Region "Grid"

    ''' <summary>
    ''' Creates a new row on DtGridSelectat and fills its link to the selected tree node for the
    ''' active page. DocumenteExterne and Parametrii add their rows themselves and set dr to
    ''' Nothing, so the shared addDrInDt step is skipped for them. Any page not listed gets an empty
    ''' row appended. If DtGridSelectat is Nothing, nothing is added, yet the tab is still flagged.
    ''' </summary>
    Private Sub tsmiAdaugareGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareGrid.Click
        Dim dt As DataTable = DtGridSelectat
        If Not IsNothing(dt) Then
            Dim dr As DataRow = dt.NewRow
            Select Case FereastraSelectata
                Case PaginaInitiala.UM
                    dr("codCategorie") = trvUM.SelectedDataSourceNode.codNod
                    ' The UM code is getCodMax plus 1000. For example, if getCodMax returns 57,
                    ' the new unit gets code 1057.
                    dr("codUM") = New GarneTo.Utilitare.clsGetCod("UM", "codUM", dtUM, "codUM", String.Empty).getCodMax + 1000

                Case PaginaInitiala.IndiciRecapitulatii
                    ' The index code is assigned before the category check, so a new index always
                    ' has a code even when it gets no category.
                    dr("codIndice") = New GarneTo.Utilitare.clsGetCod("IndiciRecapitulatii", "codIndice", dtIndiciRecapitulatie, "codIndice", String.Empty).getCod
                    ' The category is filled only when a node below the root is selected.
                    ' Otherwise codCategorie keeps the column's default.
                    If Not IsNothing(trvIndiciRecapitulatie.SelectedNode) AndAlso trvIndiciRecapitulatie.SelectedNode.Level > 0 Then
                        dr("codCategorie") = trvIndiciRecapitulatie.SelectedDataSourceNode.codNod
                    End If
                    ' Denumire, the flag columns and Tip get explicit values instead of relying on
                    ' column defaults.
                    dr("Denumire") = String.Empty
                    dr("Material") = False
                    dr("Manopera") = False
                    dr("Utilaj") = False
                    dr("Transport") = False
                    dr("GreutateMaterial") = False
                    dr("OreManopera") = False
                    dr("Tip") = 0

                Case PaginaInitiala.Parteneri
                    ' A partner row takes its Atribute from the Simbol of the data row behind the
                    ' selected partner node.
                    dr("Atribute") = trvParteneri.SelectedDataSourceNode.DataSource.Simbol
                    dr("codPartener") = New GarneTo.Utilitare.clsGetCod("Parteneri", "codPartener", dtParteneri, "codPartener", String.Empty).getCod

                Case PaginaInitiala.FiseTehnice
                    dr("codColectie") = trvFiseTehnice.SelectedDataSourceNode.codNod

                Case PaginaInitiala.DocumenteExterne
                    ' Each file picked in the multi-select dialog becomes its own row: Cale gets
                    ' the full path, Titlu the file name with extension, and codColectie the
                    ' selected collection. Cancelling adds nothing. These rows go through
                    ' dt.Rows.Add directly, so the grid is not moved to them or put into edit
                    ' mode.
                    Dim ofd As New OpenFileDialog
                    ofd.Filter = filtruOfd
                    ofd.Multiselect = True
                    If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
                        For Each sCale As String In ofd.FileNames
                            Dim infFisier As New FileInfo(sCale)
                            Dim drDoc As DataRow = dt.NewRow
                            drDoc("Cale") = infFisier.FullName
                            drDoc("codColectie") = trvDocumenteExterne.SelectedDataSourceNode.codNod
                            drDoc("Titlu") = infFisier.Name
                            dt.Rows.Add(drDoc)
                        Next
                    End If

                    ' dr was created but never filled, so it is dropped here to keep it from being
                    ' added as an empty row.
                    dr = Nothing

                Case PaginaInitiala.NoteSubsol
                    dr("codColectie") = trvNoteSubsol.SelectedDataSourceNode.codNod

                Case PaginaInitiala.Parametrii
                    ' The dialog is modal, and rows are added by the AdaugareSolicitata handler
                    ' while it is open. Nothing is left for this method to add afterwards.
                    AdaugareParametru()
                    dr = Nothing

            End Select
            If Not IsNothing(dr) Then addDrInDt(dr, dt)
        End If


        ' Flagged regardless of the branch taken or whether a row was actually added.
        TabSelectat.Modificat = True
    End Sub


#Region "Adaugare parametru"

    ''' <summary>
    ''' Declared WithEvents so frmAMPNC_AdaugareSolicitata can handle the dialog's event. It is
    ''' replaced with a new dialog each time AdaugareParametru runs.
    ''' </summary>
    Dim WithEvents frmAMPNC As frmAddModifParamNC

    ''' <summary>
    ''' The dialog receives dtParametri, and ShowDialog blocks until the user closes it. During that
    ''' time every add request raised by the dialog is handled by frmAMPNC_AdaugareSolicitata.
    ''' </summary>
    Private Sub AdaugareParametru()
        frmAMPNC = New frmAddModifParamNC(dtParametri)
        frmAMPNC.ShowDialog()
    End Sub

    ''' <summary>
    ''' For each add request from the open dialog, builds and appends a parameter row from its
    ''' inputs. It then passes the updated table back and clears the inputs, resetting the
    ''' initial-parameter option. This lets several parameters be entered in one dialog session.
    ''' </summary>
    Private Sub frmAMPNC_AdaugareSolicitata() Handles frmAMPNC.AdaugareSolicitata
        If Not IsNothing(frmAMPNC) Then
            initializareDrParametri(dtParametri, frmAMPNC)
            frmAMPNC.setTblParametriNC(dtParametri)
            frmAMPNC.clearControale()
            frmAMPNC.rbtnParametruInitial.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Builds a ParametriiNC row from the dialog's inputs. The category comes from the selected
    ''' parameters node, and the code comes from clsGetCod with stored column codParametru and
    ''' in-memory column codParametruNC. Denumire and DenumireLista both get the typed name. After
    ''' adding the row, it moves the parameters grid to the row whose symbol matches.
    ''' </summary>
    Private Sub initializareDrParametri(ByRef dt As dsNormeCompuse.ParametriiNCDataTable, ByRef frm As frmAddModifParamNC)
        Dim drParametruNou As dsNormeCompuse.ParametriiNCRow
        drParametruNou = dt.NewParametriiNCRow

        With drParametruNou
            !codCategorie = trvParametrii.SelectedDataSourceNode.codNod
            !codParametruNC = New GarneTo.Utilitare.clsGetCod("Parametri", "codParametru", dtParametri, "codParametruNC", String.Empty).getCod
            !Denumire = frm.txtDenumire.Text
            !DenumireLista = frm.txtDenumire.Text
            !Formula = frm.Formula
            !Simbol = frm.txtSimbol.Text
            !UM = frm.cmbUM.Text
        End With
        ' The row is added before the grid scan below, which looks for the newly entered symbol.
        dt.Rows.Add(drParametruNou)

        For Each row As DataGridViewRow In dgvParametrii.Rows
            ' With Option Compare Text this match ignores case. Because the loop exits at the
            ' first hit, duplicate symbols select the earliest matching grid row.
            If CStr(row.Cells(dgcolSimbolParametrii.Name).Value) = frm.txtSimbol.Text Then
                ' Only the row changes; the column index of the cell that was current is kept.
                dgvParametrii.CurrentCell = row.Cells(dgvParametrii.CurrentCell.ColumnIndex)

                Exit Sub
            End If

        Next


    End Sub

#End Region

    ''' <summary>
    ''' Shared final step for rows built in tsmiAdaugareGrid_Click: adds the row to the table, moves
    ''' GridSelectat to its last line and, unless the grid is read-only, opens that line for
    ''' editing. Selecting the last line assumes the new row appears last in GridSelectat.
    ''' </summary>
    Private Sub addDrInDt(ByRef dr As DataRow, ByRef dt As DataTable)
        dt.Rows.Add(dr)
        GarneTo.Utilitare.utilControale.selectLastLineInGrid(GridSelectat)
        If Not GridSelectat.ReadOnly Then GridSelectat.BeginEdit(True)
    End Sub

#End Region


End Class
