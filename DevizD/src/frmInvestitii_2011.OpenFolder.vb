' Opens the editor window that matches a node chosen in the investments tree. openFolder first
' refuses nodes whose investment is marked finished. It then branches on the node's level, checks
' the user's rights, and for editable items settles the lock state, either by asking the user or
' by opening read-only. It finds the record key from the node's structure code where needed, gets
' the window through the form's getInstance and shows it under this form's MDI parent. The shared
' state it reads is _dtTree, _tipFereastra and trvInvestitii, and it replaces the diagnostician
' field. Option Compare Text makes every string comparison here case-insensitive, including the
' checks on the lock action.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports ClipboardValues
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.DSDateGrid
Imports GarneTo.DataSourceComponents.dataGridView
Imports GarneTo.DataSourceComponents.dataSourceTreeView
Imports GarneTo.ClipboardProcesare
Imports GarneTo.FormatareControale
Imports GarneTo.DevizGeneral
Imports DevizD.My.Resources
Imports GarneTo.Utilitare.frmWinDocBase
Imports DevizD.Resurse

Partial Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region " Alegere DevizeGenerale"

    ''' <summary>
    ''' Returns the opened window, or Nothing when nothing was opened. Nothing covers a finished
    ''' investment, a missing right, a refused lock, a failed diagnosis and an unknown level. The
    ''' Retry answer makes the method call itself on the same node, so every check runs again from
    ''' the start and the lock question can be asked again.
    ''' </summary>
    Private Function openFolder(ByVal nod As DataSourceTreeNode) As Form
        ' This check comes before any rights or lock check, so a finished investment opens nothing
        ' and is never locked.
        If investitieFinalizata(nod.codNod) Then
            Return Nothing
        End If

        ' The level number chooses the editor, and levels not listed fall to the last Case Else
        ' and return Nothing.
        Select Case nod.DataSource.Nivel

            Case 1005 'deviz 2012
                ' The Editoare right is checked before the window type, so a user without it sees
                ' the missing-right message even in an AF window.
                If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If
                ' In an AF window this level opens nothing and shows no message.
                If _tipFereastra = enum_TipFereastraInvestitii.AF Then
                    Return Nothing
                End If

                ' The node code is the structure code, not the estimate key; the Deviz row is
                ' looked up from it after the lock has been settled.
                Dim codDevizOrGen As Long = nod.codNod
                Dim readOnly_ As Boolean = False

                ' BlocatDeGarneTo opens read-only without asking. BlocatDarAdmin and
                ' BlocatDeAltul ask the user. Every other state goes on to the price base check
                ' and takes the lock for this user.
                Select Case Utilizatori.DevizBlocat(codDevizOrGen)
                    Case Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                        readOnly_ = True
                    Case Utilizatori.enum_RestrictieStructura.BlocatDarAdmin, Utilizatori.enum_RestrictieStructura.BlocatDeAltul
                        Dim actiune As String = decizieActiuneDevizBlocat(codDevizOrGen, nod.Text)
                        ' The action string is compared case-insensitively because of Option
                        ' Compare Text. Any value other than the three named actions cancels the
                        ' opening.
                        If actiune = Retry Then
                            Return Me.openFolder(nod)
                        ElseIf actiune = ContinueAndDeblock Then
                            ' ContinueAndDeblock calls BlocareDeviz for this user and then opens
                            ' the estimate editable.
                            Utilizatori.BlocareDeviz(codDevizOrGen.ToString())
                        ElseIf actiune = ContinueReadOnly Then
                            readOnly_ = True
                        Else
                            Return Nothing
                        End If
                    Case Else
                        'test baza pret verif
                        Dim numeBazaPretBlocata As String = String.Empty
                        ' AreBazaPretBlocata fills numeBazaPretBlocata by reference, so the
                        ' message below can name the locked price base.
                        If Structura.Blocata(Structura.AreBazaPretBlocata(codDevizOrGen, numeBazaPretBlocata)) Then
                            Dim varianta As DialogResult = MessageBox.Show(Structura.msgDeschidereDevizDeschisBazaPret(numeBazaPretBlocata), "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                            ' Yes opens read-only and No cancels; in both cases BlocareDeviz is
                            ' not called. Any other result leaves readOnly_ False and goes on.
                            Select Case varianta
                                Case Windows.Forms.DialogResult.Yes
                                    readOnly_ = True
                                Case Windows.Forms.DialogResult.No
                                    Return Nothing
                                Case Else
                            End Select
                        Else
                            Utilizatori.BlocareDeviz(codDevizOrGen.ToString())
                        End If
                End Select

                ' The structure code is joined into the query text; for structure 57 the query
                ' ends in "codStructura=57". getLongValue turns the scalar into the Long key that
                ' getInstance takes.
                Dim codDeviz As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codDeviz FROM Deviz WHERE codStructura=" & codDevizOrGen))


                ' The editor type DevizS is what separates this branch from level 1001, which
                ' passes Deviz.
                Dim window As frmDeviz = frmDeviz.getInstance(codDeviz, enum_TipEditor.DevizS, readOnly_)
                ' Sharing this form's MDI parent opens the editor as a sibling window of the
                ' investments form, not as its child.
                window.MdiParent = Me.MdiParent
                window.Show()
                window.BringToFront()
                Return window
            ' Same rights, window-type, lock and price-base flow as level 1005; only the editor
            ' type differs.
            Case 1001 'deviz
                If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If
                If _tipFereastra = enum_TipFereastraInvestitii.AF Then
                    Return Nothing
                End If

                Dim codDevizOrGen As Long = nod.codNod
                Dim readOnly_ As Boolean = False

                Select Case Utilizatori.DevizBlocat(codDevizOrGen)
                    Case Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                        readOnly_ = True
                    Case Utilizatori.enum_RestrictieStructura.BlocatDarAdmin, Utilizatori.enum_RestrictieStructura.BlocatDeAltul
                        Dim actiune As String = decizieActiuneDevizBlocat(codDevizOrGen, nod.Text)
                        If actiune = Retry Then
                            Return Me.openFolder(nod)
                        ElseIf actiune = ContinueAndDeblock Then
                            Utilizatori.BlocareDeviz(codDevizOrGen.ToString())
                        ElseIf actiune = ContinueReadOnly Then
                            readOnly_ = True
                        Else
                            Return Nothing
                        End If
                    Case Else
                        'test baza pret verif
                        Dim numeBazaPretBlocata As String = String.Empty
                        If Structura.Blocata(Structura.AreBazaPretBlocata(codDevizOrGen, numeBazaPretBlocata)) Then
                            Dim varianta As DialogResult = MessageBox.Show(Structura.msgDeschidereDevizDeschisBazaPret(numeBazaPretBlocata), "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                            Select Case varianta
                                Case Windows.Forms.DialogResult.Yes
                                    readOnly_ = True
                                Case Windows.Forms.DialogResult.No
                                    Return Nothing
                                Case Else
                            End Select
                        Else
                            Utilizatori.BlocareDeviz(codDevizOrGen.ToString())
                        End If
                End Select

                Dim codDeviz As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codDeviz FROM Deviz WHERE codStructura=" & codDevizOrGen))

                Dim window As frmDeviz = frmDeviz.getInstance(codDeviz, enum_TipEditor.Deviz, readOnly_)
                window.MdiParent = Me.MdiParent

                window.Show()
                window.BringToFront()
                Return window
            ' Only the Editoare right is checked here: there is no window-type, lock or price-base
            ' step, and the node code is passed straight to getInstance.
            Case 1011
                If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If

                Dim window As frmSituatiiPlata = frmSituatiiPlata.getInstance(nod.codNod)
                window.MdiParent = Me.MdiParent
                window.Show()
                window.BringToFront()
                Return window
            ' The lock handling and showing for these two levels are done by
            ' deschidere_frmAtasareEchipamente.
            Case 2004, 1008
                If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If
                Return deschidere_frmAtasareEchipamente(nod.codNod)
            Case 1002, 1009
                If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If

                ' The level is checked a second time as enum_NivelStructuri to choose between the
                ' equipment and the estimate form of a settlement.
                Select Case CType(nod.DataSource.Nivel, enum_NivelStructuri)
                    Case enum_NivelStructuri.DecontEchipament
                        ' Equipment settlements always open as AF and editable, whatever the
                        ' current window type, and no lock is checked or taken.
                        Dim window As frmAtasareEchipamente = frmAtasareEchipamente.getInstance(nod.codNod, enum_TipFereastraInvestitii.AF, False)
                        window.MdiParent = Me.MdiParent
                        window.BringToFront()
                        window.Show()
                        Return window
                    ' Same lock flow as estimates. The price-base message comes from
                    ' msgDeschidereDecontDeschisBazaPret, and the key is read from Decont instead
                    ' of Deviz.
                    Case enum_NivelStructuri.DecontDeviz

                        Dim codDevizOrGen As Long = nod.codNod
                        Dim readOnly_ As Boolean = False

                        ' BlocatDeGarneTo opens read-only without asking, as for estimates.
                        Select Case Utilizatori.DevizBlocat(codDevizOrGen)
                            Case Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                                readOnly_ = True
                            Case Utilizatori.enum_RestrictieStructura.BlocatDarAdmin, Utilizatori.enum_RestrictieStructura.BlocatDeAltul
                                Dim actiune As String = decizieActiuneDevizBlocat(codDevizOrGen, nod.Text)
                                If actiune = Retry Then
                                    Return Me.openFolder(nod)
                                ElseIf actiune = ContinueAndDeblock Then
                                    Utilizatori.BlocareDeviz(codDevizOrGen.ToString())
                                ElseIf actiune = ContinueReadOnly Then
                                    readOnly_ = True
                                Else
                                    Return Nothing
                                End If
                            Case Else
                                'test baza pret verif
                                Dim numeBazaPretBlocata As String = String.Empty
                                If Structura.Blocata(Structura.AreBazaPretBlocata(codDevizOrGen, numeBazaPretBlocata)) Then
                                    Dim varianta As DialogResult = MessageBox.Show(Structura.msgDeschidereDecontDeschisBazaPret(numeBazaPretBlocata), "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                                    Select Case varianta
                                        Case Windows.Forms.DialogResult.Yes
                                            readOnly_ = True
                                        Case Windows.Forms.DialogResult.No
                                            Return Nothing
                                        Case Else
                                    End Select
                                Else
                                    Utilizatori.BlocareDeviz(codDevizOrGen.ToString())
                                End If
                        End Select

                        Dim codDecont As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & codDevizOrGen))


                        Dim window As frmDeviz = frmDeviz.getInstance(codDecont, enum_TipEditor.Decont, readOnly_)
                        window.MdiParent = Me.MdiParent
                        window.BringToFront()
                        window.Show()
                        Return window
                    ' Any other level reaching this branch opens nothing.
                    Case Else
                        Return Nothing
                End Select
            ' Reporting dossiers depend on the DosarRaportare right. The diagnosis must pass
            ' before the dossier opens.
            Case 1606, 1608
                If Not clsDrepturiAplicatie.drepturiAplicatie.DosarRaportare Then
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If

                Dim codDosarRaportare As Long = nod.codNod
                ' The diagnosis runs on the dossier's parent node, not on the dossier. The tree
                ' row must exist, because codParinte is read without a Nothing check.
                Dim codParinte As Long = _dtTree.FindBycodNod(codDosarRaportare).codParinte
                ' The diagnostician field is replaced on every opening, so it always holds the
                ' diagnosis for the most recent dossier.
                diagnostician = New Garneto.Diagnoza.DiagnozaInvestitie(Garneto.Diagnoza.enum_DomeniuValidare.Raportare, codParinte)
                ' When Analizare(True) returns False, no window opens and Nothing is returned.
                If diagnostician.Analizare(True) Then
                    Dim readOnly_ As Boolean = False
                    Dim tipBlocare As Utilizatori.enum_RestrictieStructura = Utilizatori.DevizBlocat(codDosarRaportare)
                    If tipBlocare = Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo Then
                        readOnly_ = True
                    Else
                        readOnly_ = False
                    End If
                    ' Without Editoare the dossier still opens, but read-only, unlike the other
                    ' branches, which refuse.
                    If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                        readOnly_ = True
                    End If

                    ' The same variable changes from the structure code to the DosarRaportare key
                    ' that GetInstance expects.
                    codDosarRaportare = Optim.getLongValue(utilDB.executeScalar("SELECT codDosarRaportare FROM DosarRaportare WHERE codStructura=" & codDosarRaportare))

                    ' The node's level, the current window type and the Demo right are passed on,
                    ' so the dossier form can adapt to them.
                    Dim childWindow As Form = frmDosarRaportare1.GetInstance(codDosarRaportare, CType(nod.DataSource.Nivel, enum_NivelStructuri), _tipFereastra, clsDrepturiAplicatie.drepturiAplicatie.Demo, readOnly_)

                    childWindow.MdiParent = Me.MdiParent
                    childWindow.Show()
                    childWindow.BringToFront()
                    Return childWindow
                Else
                    Return Nothing
                End If
            ' Templates check only the Editoare right, with no lock or price-base step.
            Case 1006
                If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If

                Dim blocat As Boolean = False

                ' The connection is created here and passed to executeScalar for this one lookup.
                Dim sql As String = "SELECT codSablonDevizGeneral FROM SablonDevizGeneral WHERE codStructura = " & nod.codNod,
                    cn As New SqlConnection(utilDB.dataBaseConnectionString)

                Dim codSablon As Long = Optim.getLongValue(utilDB.executeScalar(sql, cn))


                Dim childWindow As frmSabloaneDevizGeneral = frmSabloaneDevizGeneral.getInstance(codSablon)

                childWindow.TopLevel = False
                childWindow.MdiParent = Me.MdiParent
                childWindow.Show()
                childWindow.BringToFront()

                Return childWindow
            ' General estimates use their own module check for each window type. Unlike estimates,
            ' they skip the price-base step.
            Case 1004, 1010
                If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If

                ' Decont windows need AccesModulAntemasuratoare, CA windows need
                ' AccesModulEstimator and AF windows need AccesModulDecont. Because And does not
                ' short-circuit, Restrictionat is called in every clause.
                If (_tipFereastra = enum_TipFereastraInvestitii.Decont And Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulAntemasuratoare)) _
                    OrElse (_tipFereastra = enum_TipFereastraInvestitii.CA And Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulEstimator)) _
                    OrElse (_tipFereastra = enum_TipFereastraInvestitii.AF And Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulDecont)) Then

                    MessageBox.Show("Dreptul de utilizator nu va permite deschiderea devizului general", "Nu aveti permisiune", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End If

                Dim codGen As Long = nod.codNod
                Dim readOnly_ As Boolean = False

                ' Same three-way lock decision as elsewhere. Here Case Else calls BlocareDeviz
                ' directly, because there is no price-base test.
                Select Case Utilizatori.DevizBlocat(codGen)
                    Case Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                        readOnly_ = True
                    Case Utilizatori.enum_RestrictieStructura.BlocatDarAdmin, Utilizatori.enum_RestrictieStructura.BlocatDeAltul
                        Dim actiune As String = decizieActiuneDevizBlocat(codGen, nod.Text)
                        If actiune = Retry Then
                            Return Me.openFolder(nod)
                        ElseIf actiune = ContinueAndDeblock Then
                            Utilizatori.BlocareDeviz(codGen.ToString())
                        ElseIf actiune = ContinueReadOnly Then
                            readOnly_ = True
                        Else
                            Return Nothing
                        End If
                    Case Else
                        Utilizatori.BlocareDeviz(codGen.ToString())
                End Select

                ' The node code goes to getInstance as is, with no SQL lookup. fillTree is called
                ' only after the window is shown.
                Dim devGen As frmEditareDevizGeneral = frmEditareDevizGeneral.getInstance(nod.codNod, readOnly_)

                devGen.TopLevel = False
                devGen.MdiParent = Me.MdiParent
                devGen.Show()
                devGen.BringToFront()
                devGen.fillTree()
                Return devGen

            Case 1607
                ' Comparisons depend on the ComparativInvestitii right instead of Editoare. Only
                ' BlocatDeGarneTo gives read-only, other lock states are ignored, and no lock is
                ' taken.
                If clsDrepturiAplicatie.drepturiAplicatie.ComparativInvestitii Then
                    Dim readOnly_ As Boolean = False
                    Dim tipBlocare As Utilizatori.enum_RestrictieStructura = Utilizatori.DevizBlocat(nod.codNod)
                    If tipBlocare = Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo Then
                        readOnly_ = True
                    Else
                        readOnly_ = False
                    End If
                    ' This lookup uses CLng instead of getLongValue, so a Nothing result gives 0
                    ' while a DBNull.Value result would throw.
                    Dim codComparativ As Long = CLng(utilDB.executeScalar("SELECT codComparativ FROM ComparativInvestitii WHERE codStructura=" _
                                                                     & nod.codNod))
                    Dim devGen As ComparativInvestitii.frmComparativ = ComparativInvestitii.frmComparativ.getInstance _
                        (codComparativ, readOnly_)

                    devGen.MdiParent = Me.MdiParent
                    devGen.Show()
                    Return devGen
                Else
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If
            ' Price-base lists need the Editoare right; readOnly_ stays False in this branch.
            Case 1012
                If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                    clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
                    Return Nothing
                End If
                Dim readOnly_ As Boolean = False
                ' getCoduriDeviz returns the codes as a string. An empty string leaves codSet at
                ' 0, and any other value is converted by getLongValue.
                Dim codSetBunuri As String = UtilInv.getCoduriDeviz(nod.codNod.ToString)
                Dim codSet As Long = 0
                If codSetBunuri.Length > 0 Then codSet = Optim.getLongValue(codSetBunuri)

                ' The return value is set through the function name, so the method returns
                ' whatever openFolder holds at End Function. If neither setting is on, that is
                ' Nothing. If both are on, the 2012 list is returned and the old list stays open.
                openFolder = Nothing
                If SetariFormatare.Activeaza_Baza_Pret_vechi Then
                    Dim bazaPret As frmLista = frmLista.getInstance(codSet, utilDB.dataBaseConnectionString, readOnly_)
                    bazaPret.MdiParent = Me.MdiParent
                    bazaPret.BringToFront()

                    bazaPret.Show()
                    openFolder = bazaPret
                End If

                If SetariFormatare.Activeaza_Alfa_Baza_Pret_2012 Then
                    ' This reads the node selected in trvInvestitii, not the nod argument, so the
                    ' two must point to the same node for the list to match.
                    Dim bazaPret As frmLista_2012 = frmLista_2012.getInstanceInvestitie(trvInvestitii.SelectedDataSourceNode.codNod, readOnly_, True)
                    bazaPret.MdiParent = Me.MdiParent
                    bazaPret.BringToFront()
                    ' The intermediate timer is recorded after the list is created and before it
                    ' is shown.
                    frmCronometru_timpIntermediar("initializare devize")
                    bazaPret.Show()
                    openFolder = bazaPret
                End If
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Maps any node to its investment through getCodInvestitie and reads that row's Finalizat
    ''' flag. A null flag counts as not finished. The investment row must exist in _dtTree, as it is
    ''' read without a Nothing check.
    ''' </summary>
    Private Function investitieFinalizata(ByVal codNod As Long) As Boolean
        Dim codInvestitie As Long = getCodInvestitie(codNod)


        Dim row As DSDate.TreeViewSourceRow = _dtTree.FindBycodNod(codInvestitie)
        Return Not row.IsFinalizatNull AndAlso row.Finalizat
    End Function

    ''' <summary>
    ''' Runs the three-way lock decision for equipment attachments, with no price-base step, then
    ''' shows the window in the current window type.
    ''' </summary>
    Private Function deschidere_frmAtasareEchipamente(ByVal codStructura As Long) As frmAtasareEchipamente
        Dim readOnly_ As Boolean = False

        Select Case Utilizatori.DevizBlocat(codStructura)
            Case Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                readOnly_ = True
            Case Utilizatori.enum_RestrictieStructura.BlocatDarAdmin, Utilizatori.enum_RestrictieStructura.BlocatDeAltul
                ' The name shown in the lock dialog is taken from the tree row's Denumire, because
                ' no tree node is passed in here.
                Dim actiune As String = decizieActiuneDevizBlocat(codStructura, _dtTree.FindBycodNod(codStructura).Denumire)
                If actiune = Retry Then
                    ' Retry calls only this method again, so the finished-investment and rights
                    ' checks in openFolder are not repeated.
                    Return deschidere_frmAtasareEchipamente(codStructura)
                ElseIf actiune = ContinueAndDeblock Then
                    Utilizatori.BlocareDeviz(codStructura.ToString())
                ElseIf actiune = ContinueReadOnly Then
                    readOnly_ = True
                Else
                    Return Nothing
                End If
            Case Else
                Utilizatori.BlocareDeviz(codStructura.ToString())
        End Select

        ' _tipFereastra is passed as is, so the form opens in the investments window's current
        ' type.
        Dim window As frmAtasareEchipamente = frmAtasareEchipamente.getInstance(codStructura, _tipFereastra, readOnly_)

        window.MdiParent = Me.MdiParent
        window.Show()
        window.BringToFront()
        ' A minimized window is restored to normal, so the form the user asked for is visible
        ' after BringToFront.
        If window.WindowState = FormWindowState.Minimized Then
            window.WindowState = FormWindowState.Normal
        End If
        Return window
    End Function

    ''' <summary>
    ''' Shared overload that unpacks the report row into its structure and file codes and passes
    ''' False as the last argument. The tree table is passed in because a Shared method cannot reach
    ''' _dtTree.
    ''' </summary>
    Private Shared Sub openRaport(ByVal linieRaport As RapoarteSourceRow, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal raport As String, ByVal dtTree As DSDate.TreeViewSourceDataTable)
        openRaport(linieRaport.codStructura, linieRaport.codFisier, tipFereastra, raport, dtTree, False)
    End Sub

#End Region

End Class
