' Sets up the form's two context menus each time one opens, so that only the commands that fit the
' current page and selection are shown. The tree menu and the grid menu cover add, modify, delete,
' clear, preview and cut/copy/paste. Both handlers read the same state: the page in
' FereastraSelectata, each tree's SelectedNode and its Level, the grid's CurrentRow or
' CurrentCell, and the DataTables behind the grids. A level 0 tree node gets a "colectie" add
' caption and a level 1 node gets an item caption, while modify and delete on the tree need a node
' below the root. The handlers only set Visible, Enabled and Text and never set e.Cancel, so any
' property a branch leaves alone keeps the value from the previous opening.
Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

#Region "Meniuri contextuale"
    ''' <summary>
    ''' Runs just before the tree menu appears, in three passes over FereastraSelectata: add, modify
    ''' and delete per page, then the clear item, then cut/copy/paste visibility and whether paste
    ''' is enabled.
    ''' </summary>
    Private Sub cmsTree_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsTree.Opening
        Select Case FereastraSelectata
            Case PaginaInitiala.UM

                tsmiAdaugareTree.Visible = True
                If Not IsNothing(trvUM.SelectedNode) Then
                    ' Only levels 0 and 1 have a case, so for a deeper node the caption and
                    ' Enabled state stay as the last opening left them.
                    Select Case trvUM.SelectedNode.Level
                        Case 0
                            tsmiAdaugareTree.Text = "Adaugare colectie"
                            ' This branch runs only when a node is selected, so a root-level add
                            ' is allowed whenever the root is selected.
                            tsmiAdaugareTree.Enabled = Not IsNothing(trvUM.SelectedNode)
                        Case 1
                            tsmiAdaugareTree.Text = "Adaugare UM"
                            ' Uses the same mnuAdaugareUmEnabled check as the grid menu's UM add,
                            ' so both menus allow or refuse adding a UM together.
                            tsmiAdaugareTree.Enabled = mnuAdaugareUmEnabled()
                    End Select
                Else
                    ' With no node selected the caption changes and Add is disabled.
                    tsmiAdaugareTree.Text = "Adaugare"
                    tsmiAdaugareTree.Enabled = False
                End If

                With tsmiModificareTree
                    .Visible = True
                    ' AndAlso short-circuits, so Level is read only when a node exists. Selecting
                    ' the root (level 0) or nothing disables modify, while a level 1 node enables
                    ' it.
                    .Enabled = Not IsNothing(trvUM.SelectedNode) AndAlso trvUM.SelectedNode.Level > 0
                    .Text = "Modificare categorie"
                End With

                With tsmiStergereTree
                    .Visible = True
                    .Enabled = Not IsNothing(trvUM.SelectedNode) AndAlso trvUM.SelectedNode.Level > 0
                    .Text = "Stergere categorie"
                End With

            Case PaginaInitiala.IndiciRecapitulatii
                ' Unlike UM, add stays enabled here even with no node selected, and only its
                ' caption falls back to the generic one.
                With tsmiAdaugareTree
                    .Visible = True
                    .Enabled = True
                    If Not IsNothing(trvIndiciRecapitulatie.SelectedNode) Then
                        Select Case trvIndiciRecapitulatie.SelectedNode.Level
                            Case 0
                                .Text = "Adaugare colectie"
                            Case 1
                                .Text = "Adaugare indici"
                        End Select
                    Else
                        .Text = "Adaugare"
                    End If
                End With

                With tsmiModificareTree
                    .Visible = True
                    ' Modify and delete need a node below the root. A level 1 node enables both,
                    ' while the root or no selection disables both.
                    .Enabled = Not IsNothing(Me.trvIndiciRecapitulatie.SelectedNode) AndAlso Me.trvIndiciRecapitulatie.SelectedNode.Level > 0
                    .Text = "Modificare colectie"
                End With

                With tsmiStergereTree
                    .Visible = True
                    .Enabled = Not IsNothing(Me.trvIndiciRecapitulatie.SelectedNode) AndAlso Me.trvIndiciRecapitulatie.SelectedNode.Level > 0
                    .Text = "Stergere colectie"
                End With

            Case PaginaInitiala.FiseTehnice
                With tsmiAdaugareTree
                    .Visible = True
                    .Enabled = True
                    ' A node deeper than level 1 matches no case, so the caption keeps whatever
                    ' text it had before.
                    If Not IsNothing(trvFiseTehnice.SelectedNode) Then
                        Select Case trvFiseTehnice.SelectedNode.Level
                            Case 0
                                .Text = "Adaugare colectie"
                            Case 1
                                .Text = "Adaugare fisa"
                        End Select
                    Else
                        .Text = "Adaugare"
                    End If
                End With

                With tsmiModificareTree
                    .Visible = True
                    .Enabled = Not IsNothing(Me.trvFiseTehnice.SelectedNode) AndAlso Me.trvFiseTehnice.SelectedNode.Level > 0
                    .Text = "Modificare colectie"
                End With

                With tsmiStergereTree
                    .Visible = True
                    .Enabled = Not IsNothing(Me.trvFiseTehnice.SelectedNode) AndAlso Me.trvFiseTehnice.SelectedNode.Level > 0
                    .Text = "Stergere colectie"
                End With

            Case PaginaInitiala.DocumenteExterne
                With tsmiAdaugareTree
                    .Visible = True
                    .Enabled = True
                    ' Same caption scheme as the other pages: a root node offers a new collection
                    ' and a level 1 node offers a new document.
                    If Not IsNothing(trvDocumenteExterne.SelectedNode) Then
                        Select Case trvDocumenteExterne.SelectedNode.Level
                            Case 0
                                .Text = "Adaugare colectie"
                            Case 1
                                .Text = "Adaugare document"
                        End Select
                    Else
                        .Text = "Adaugare"
                    End If
                End With

                With tsmiModificareTree
                    .Visible = True
                    .Enabled = Not IsNothing(trvDocumenteExterne.SelectedNode) AndAlso trvDocumenteExterne.SelectedNode.Level > 0
                    .Text = "Modificare colectie"
                End With

                With tsmiStergereTree
                    .Visible = True
                    .Enabled = Not IsNothing(trvDocumenteExterne.SelectedNode) AndAlso trvDocumenteExterne.SelectedNode.Level > 0
                    .Text = "Stergere colectie"
                End With

            Case PaginaInitiala.NoteSubsol
                With tsmiAdaugareTree
                    .Visible = True
                    .Enabled = True
                    If Not IsNothing(trvNoteSubsol.SelectedNode) Then
                        Select Case trvNoteSubsol.SelectedNode.Level
                            Case 0
                                .Text = "Adaugare colectie"
                            Case 1
                                .Text = "Adaugare nota"
                        End Select
                    Else
                        .Text = "Adaugare"
                    End If
                End With

                With tsmiModificareTree
                    .Visible = True
                    .Enabled = Not IsNothing(Me.trvNoteSubsol.SelectedNode) AndAlso Me.trvNoteSubsol.SelectedNode.Level > 0
                    .Text = "Modificare colectie"
                End With

                With tsmiStergereTree
                    .Visible = True
                    .Enabled = Not IsNothing(Me.trvNoteSubsol.SelectedNode) AndAlso Me.trvNoteSubsol.SelectedNode.Level > 0
                    .Text = "Stergere colectie"
                End With

            ' These pages hide all three tree commands without touching Enabled. A hidden item
            ' cannot be clicked, so its stale Enabled value has no effect.
            Case PaginaInitiala.CategMijlTr, PaginaInitiala.CheiCautare, PaginaInitiala.Parteneri
                tsmiAdaugareTree.Visible = False
                tsmiModificareTree.Visible = False
                tsmiStergereTree.Visible = False
            ' Also disables add and delete, but leaves modify's Enabled as it was.
            Case PaginaInitiala.CriteriiFiltrare
                tsmiAdaugareTree.Visible = False
                tsmiModificareTree.Visible = False
                tsmiStergereTree.Visible = False

                tsmiAdaugareTree.Enabled = False
                tsmiStergereTree.Enabled = False
            Case PaginaInitiala.Parametrii
                With tsmiAdaugareTree
                    .Visible = True
                    .Enabled = True
                    If Not IsNothing(trvParametrii.SelectedNode) Then
                        Select Case trvParametrii.SelectedNode.Level
                            Case 0
                                .Text = "Adaugare colectie"
                            Case 1
                                .Text = "Adaugare parametru"
                        End Select
                    Else
                        .Text = "Adaugare"
                    End If
                End With

                With tsmiModificareTree
                    .Visible = True
                    .Enabled = Not IsNothing(trvParametrii.SelectedNode) AndAlso trvParametrii.SelectedNode.Level > 0
                    .Text = "Modificare colectie"
                End With

                With tsmiStergereTree
                    .Visible = True
                    .Enabled = Not IsNothing(trvParametrii.SelectedNode) AndAlso trvParametrii.SelectedNode.Level > 0
                    .Text = "Stergere colectie"
                End With

            ' Any other page both hides and disables the three commands.
            Case Else
                tsmiAdaugareTree.Enabled = False
                tsmiAdaugareTree.Visible = False
                tsmiModificareTree.Enabled = False
                tsmiModificareTree.Visible = False
                tsmiStergereTree.Enabled = False
                tsmiStergereTree.Visible = False
        End Select

        ' Clear is offered only on the search-key and filter-criteria pages, and becomes enabled
        ' once any node at any level is selected there.
        Select Case FereastraSelectata
            Case PaginaInitiala.CheiCautare
                tsmiGolire.Enabled = Not IsNothing(Me.trvCheiCautare.SelectedNode)
                tsmiGolire.Visible = True
            Case PaginaInitiala.CriteriiFiltrare
                tsmiGolire.Enabled = Not IsNothing(Me.trvCriteriiFiltrare.SelectedNode)
                tsmiGolire.Visible = True
            Case Else
                tsmiGolire.Enabled = False
                tsmiGolire.Visible = False
        End Select

        ' Cut/copy/paste is shown only for the recapitulation indices page. Paste needs a level 1
        ' node and at least one entry in clbIR. For example, a level 2 node with clbIR.Count = 3
        ' leaves paste disabled.
        If FereastraSelectata = PaginaInitiala.IndiciRecapitulatii Then
            Me.VizibilCutCopyPaste = True
            If Not IsNothing(Me.trvIndiciRecapitulatie.SelectedNode) AndAlso trvIndiciRecapitulatie.SelectedNode.Level() = 1 AndAlso clbIR.Count > 0 Then
                Me.EnabledPaste = True
            Else
                Me.EnabledPaste = False
            End If
        Else
            Me.VizibilCutCopyPaste = False
            Me.EnabledPaste = False
        End If
    End Sub

    ''' <summary>
    ''' Runs before the grid menu appears. It sets add, modify and delete for the current page's
    ''' grid, then preview, then cut/copy/paste, reading both the tree selection and the grid
    ''' selection.
    ''' </summary>
    Private Sub cmsGrid_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsGrid.Opening
        Me.tsmiStergereGrid.Enabled = Me.GridSelectat.RowCount > 0
        ' Add is shown by default; the search-key, filter-criteria and unknown-page branches hide
        ' it again.
        Me.tsmiAdaugareGrid.Visible = True

        Select Case FereastraSelectata
            Case PaginaInitiala.UM
                Me.tsmiAdaugareGrid.Enabled = mnuAdaugareUmEnabled()
                Me.tsmiModificareGrid.Visible = False
                ' On the UM page, delete depends on dgvUM having a current cell, and modify is
                ' hidden.
                Me.tsmiStergereGrid.Enabled = Not IsNothing(Me.dgvUM.CurrentCell)

                Me.tsmiAdaugareGrid.Text = "Adaugare UM"
                Me.tsmiStergereGrid.Text = "Stergere UM"

            Case PaginaInitiala.IndiciRecapitulatii
                Me.tsmiAdaugareGrid.Enabled = True
                Me.tsmiModificareGrid.Enabled = False
                Me.tsmiModificareGrid.Visible = False
                Me.tsmiStergereGrid.Visible = True
                ' Delete here depends on a current row rather than a current cell.
                Me.tsmiStergereGrid.Enabled = Not IsNothing(Me.dgvIndiciRecapitulatie.CurrentRow)

                Me.tsmiAdaugareGrid.Text = "Adaugare indice"
                Me.tsmiStergereGrid.Text = "Stergere indice"

            Case PaginaInitiala.Parteneri
                ' Add needs a non-root partner node, plus either no current row or no row in
                ' dtParteneri whose Denumire is empty. This allows only one unnamed row at a time:
                ' if Select finds one such row, add stays disabled until it is named. The AndAlso
                ' order keeps Level from being read on a missing node.
                Me.tsmiAdaugareGrid.Enabled = (Not IsNothing(Me.trvParteneri.SelectedNode)) AndAlso _
                                              (Me.trvParteneri.SelectedNode.Level > 0) AndAlso _
                                              (IsNothing(Me.dgvParteneri.CurrentRow) OrElse dtParteneri.Select("Denumire = ''").Length = 0)
                Me.tsmiStergereGrid.Enabled = Not IsNothing(Me.dgvParteneri.CurrentCell)
                Me.tsmiModificareGrid.Visible = True
                Me.tsmiModificareGrid.Enabled = Not IsNothing(Me.dgvParteneri.CurrentCell)

                Me.tsmiAdaugareGrid.Text = "Adaugare partener"
                Me.tsmiModificareGrid.Text = "Modificare partener"
                Me.tsmiStergereGrid.Text = "Stergere partener"

            Case PaginaInitiala.FiseTehnice
                ' Same blank-row rule as partners, applied to dtFiseTehnice, with modify and
                ' delete following dgvFiseTehnice's current cell.
                Me.tsmiAdaugareGrid.Enabled = (Not IsNothing(Me.trvFiseTehnice.SelectedNode)) AndAlso (Me.trvFiseTehnice.SelectedNode.Level > 0) AndAlso (IsNothing(Me.dgvFiseTehnice.CurrentRow) OrElse Me.dtFiseTehnice.Select("Denumire = ''").Length = 0)
                Me.tsmiModificareGrid.Visible = True
                Me.tsmiModificareGrid.Enabled = Not IsNothing(Me.dgvFiseTehnice.CurrentCell)
                Me.tsmiStergereGrid.Enabled = Not IsNothing(Me.dgvFiseTehnice.CurrentCell)

                Me.tsmiAdaugareGrid.Text = "Adaugare fisa"
                Me.tsmiModificareGrid.Text = "Modificare fisa"
                Me.tsmiStergereGrid.Text = "Stergere fisa"

            Case PaginaInitiala.DocumenteExterne
                ' External documents only need a non-root node to add; there is no blank-row check
                ' here.
                Me.tsmiAdaugareGrid.Enabled = (Not IsNothing(Me.trvDocumenteExterne.SelectedNode)) AndAlso (Me.trvDocumenteExterne.SelectedNode.Level > 0)
                Me.tsmiStergereGrid.Enabled = Not IsNothing(Me.dgvDocumenteExterne.CurrentCell)
                Me.tsmiModificareGrid.Visible = False
                Me.tsmiModificareGrid.Enabled = False

                Me.tsmiAdaugareGrid.Text = "Adaugare documet"
                Me.tsmiStergereGrid.Text = "Stergere document"

            Case PaginaInitiala.CategMijlTr
                ' Categories can always be added, since no tree selection is involved.
                Me.tsmiAdaugareGrid.Enabled = True
                Me.tsmiStergereGrid.Enabled = Not IsNothing(Me.dgvCategMijlTr.CurrentCell)
                Me.tsmiModificareGrid.Enabled = False
                Me.tsmiModificareGrid.Visible = False

                Me.tsmiAdaugareGrid.Text = "Adaugare categorie"
                Me.tsmiStergereGrid.Text = "Stergere categorie"

            Case PaginaInitiala.NoteSubsol
                ' Notes follow the same non-root-node and single blank-row rule, using
                ' dtNoteSubsol.
                Me.tsmiAdaugareGrid.Enabled = (Not IsNothing(Me.trvNoteSubsol.SelectedNode)) AndAlso (Me.trvNoteSubsol.SelectedNode.Level > 0) AndAlso (IsNothing(Me.dgvNoteSubsol.CurrentRow) OrElse Me.dtNoteSubsol.Select("Denumire = ''").Length = 0)
                Me.tsmiStergereGrid.Enabled = Not IsNothing(Me.dgvNoteSubsol.CurrentCell)
                Me.tsmiModificareGrid.Visible = False
                Me.tsmiModificareGrid.Enabled = False

                Me.tsmiAdaugareGrid.Text = "Adaugare nota"
                Me.tsmiStergereGrid.Text = "Stergere nota"

            Case PaginaInitiala.CheiCautare
                ' Search keys cannot be added from the grid. Modify needs a current row and delete
                ' needs a current cell.
                Me.tsmiAdaugareGrid.Visible = False
                Me.tsmiAdaugareGrid.Enabled = False
                Me.tsmiStergereGrid.Enabled = Not IsNothing(Me.dgvCheiCautare.CurrentCell)
                Me.tsmiModificareGrid.Visible = True
                Me.tsmiModificareGrid.Enabled = Not IsNothing(Me.dgvCheiCautare.CurrentRow)

                Me.tsmiModificareGrid.Text = "Modificare cheie"
                Me.tsmiStergereGrid.Text = "Stergere cheie"

            Case PaginaInitiala.CriteriiFiltrare
                ' No modify caption is set here, so tsmiModificareGrid keeps the text from the
                ' last page that set one.
                Me.tsmiAdaugareGrid.Enabled = False
                Me.tsmiAdaugareGrid.Visible = False
                Me.tsmiStergereGrid.Visible = True
                Me.tsmiStergereGrid.Enabled = Not IsNothing(Me.dgvCriteriiFiltrare.CurrentCell)
                Me.tsmiModificareGrid.Visible = True
                Me.tsmiModificareGrid.Enabled = Not IsNothing(Me.dgvCriteriiFiltrare.CurrentRow)

                Me.tsmiStergereGrid.Text = "Stergere criteriu"

            Case PaginaInitiala.Parametrii
                With tsmiAdaugareGrid
                    .Visible = True

                    ' Same rule as partners: a non-root parameter node, and either no current row
                    ' or no row with an empty Denumire in dtParametri.
                    .Enabled = (Not IsNothing(Me.trvParametrii.SelectedNode)) AndAlso _
                                    (Me.trvParametrii.SelectedNode.Level > 0) AndAlso _
                                    (IsNothing(Me.dgvParametrii.CurrentRow) OrElse dtParametri.Select("Denumire = ''").Length = 0)

                    ' Parameters use generic captions with no object noun.
                    .Text = "Adaugare"
                End With
                With tsmiModificareGrid
                    .Visible = True
                    .Enabled = Not IsNothing(Me.dgvParametrii.CurrentCell)
                    .Text = "Modificare"
                End With
                With tsmiStergereGrid
                    .Enabled = Not IsNothing(Me.dgvParametrii.CurrentCell)
                    .Visible = True
                    .Text = "Stergere"
                End With

            ' An unrecognised page hides and disables all three grid commands.
            Case Else
                Me.tsmiAdaugareGrid.Enabled = False
                Me.tsmiAdaugareGrid.Visible = False
                Me.tsmiStergereGrid.Visible = False
                Me.tsmiStergereGrid.Enabled = False
                Me.tsmiModificareGrid.Visible = False
                Me.tsmiModificareGrid.Enabled = False

        End Select

        ' Preview exists only for external documents and needs a current row in
        ' dgvDocumenteExterne.
        If Me.FereastraSelectata = PaginaInitiala.DocumenteExterne Then
            With Me.tsmiPrevizualizare
                .Visible = True
                .Enabled = Not IsNothing(Me.dgvDocumenteExterne.CurrentRow)
            End With
        Else
            With Me.tsmiPrevizualizare
                .Visible = False
                .Enabled = False
            End With
        End If

        ' Cut and copy follow the page grid's CurrentRow. Paste uses a different source per page:
        ' the tree selection and clbIR for indices, and the PermitePaste properties for technical
        ' sheets and parameters.
        Select Case FereastraSelectata
            Case PaginaInitiala.IndiciRecapitulatii
                Me.VizibilCutCopyPaste = True
                Dim _enableCutCopy As Boolean = Not IsNothing(Me.dgvIndiciRecapitulatie.CurrentRow)
                Me.tsmiCut.Enabled = _enableCutCopy
                Me.tsmiCopy.Enabled = _enableCutCopy
                ' Same paste condition as the tree menu, so paste is enabled or disabled the same
                ' way from either menu.
                If Not IsNothing(Me.trvIndiciRecapitulatie.SelectedNode) AndAlso trvIndiciRecapitulatie.SelectedNode.Level() = 1 AndAlso clbIR.Count > 0 Then
                    Me.EnabledPaste = True
                Else
                    Me.EnabledPaste = False
                End If

            Case PaginaInitiala.FiseTehnice
                Me.VizibilCutCopyPaste = True
                Dim _enableCutCopy As Boolean = Not IsNothing(Me.dgvFiseTehnice.CurrentRow)
                Me.tsmiCut.Enabled = _enableCutCopy
                Me.tsmiCopy.Enabled = _enableCutCopy
                Me.EnabledPaste = Me.PermitePasteFiseTehnice

            Case PaginaInitiala.Parametrii
                Me.VizibilCutCopyPaste = True
                Dim _enableCutCopy As Boolean = Not IsNothing(Me.dgvParametrii.CurrentRow)
                Me.tsmiCut.Enabled = _enableCutCopy
                Me.tsmiCopy.Enabled = _enableCutCopy
                Me.EnabledPaste = Me.PermitePasteParametri

            ' Other pages hide cut/copy/paste and disable paste; tsmiCut and tsmiCopy keep their
            ' previous Enabled values.
            Case Else
                Me.VizibilCutCopyPaste = False
                Me.EnabledPaste = False
        End Select
    End Sub
#End Region

End Class
