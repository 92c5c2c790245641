' Handles the investment window's menu commands: opening the price base (old and/or 2012 editor),
' the equipment attachment window, article replacement, transport generation, resource sync, alias
' import, clearing a collection and deleting. Most handlers first check the user's rights for the
' current window type (_tipFereastra), then take codes from the selected tree node, or from the
' selected grid cells when _controlSelectat is not the tree. They then open another form or run
' database work through utilDB and Structura. The price-base handler runs a fixed chain of lock
' checks before choosing the editor mode from the node's level. Option Compare Text makes the
' string = and <> comparisons below (such as res = Retry and the "dumneavoastra" test)
' case-insensitive.
Option Compare Text

Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.DSDateGridTableAdapters
Imports GarneTo.Diagnoza
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Declaratii"

#End Region

#Region "Constante"

#End Region

#Region "Handlere"

    ''' <summary>
    ''' Opens the price base for the selected node in stages: rights check, lock checks whose Yes
    ''' answers set a forced-open flag, a choice of editor mode and start list from the node level,
    ''' and finally the old editor, the 2012 editor or both, depending on two independent settings
    ''' flags; if neither flag is set, nothing opens even though every check passed.
    ''' </summary>
    Private Sub Handler_tsmiBazaDePret_Click()

        ' A restricted Estimator user leaves silently, while a restricted Decont user gets a
        ' message first.
        If _tipFereastra = enum_TipFereastraInvestitii.Estimator AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditarePreturiEstimator) Then
            Exit Sub
        End If
        If _tipFereastra = enum_TipFereastraInvestitii.Decont AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditarePreturiDecont) Then
            MessageBox.Show(String.Format("Drepturile dumneavoastra de acces nu va permit editarea preturilor din baza de pret"), "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '==========================================================

        frmWinDocBase.frmCronometru_startCronometrare()
        '==========================================================


        Dim codInvestitieSelectata As Long = trvInvestitii.SelectedDataSourceNode.codNod
        ' The row from _dtTree is needed only for its Nivel, which decides the editor mode further
        ' down.
        Dim drInvestitie As TreeViewSourceRow = _dtTree.FindBycodNod(codInvestitieSelectata)

        ' Set to True whenever the user accepts a lock warning or picks read-only; the 2012 editor
        ' receives it and its negation as its two flags.
        Dim DeschidereFortata As Boolean
        DeschidereFortata = False
        ' Only applied to the old editor's tipEditor; the 2012 editor sees read-only only through
        ' DeschidereFortata.
        Dim alegereNumaiCitire As Boolean = False
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Inserare validare pentru ca sa nu se permita deschiderea bazei de pret in cazul in care
        '' lucreaza cineva in devize
        Dim msgAbandonareBazaPret As String
        ' Passed to each lock check below, and the warning texts are built from it afterwards, so
        ' after a true check it is expected to hold the name of whoever holds the lock.
        Dim numeUtilizator As String = String.Empty
        '==========================================================
        ''2) Selectez Devizele Verishoare Deschise pe ramurile investitiei
        If Structura.AreDevizeVerishoriBlocateDeAltii(codInvestitieSelectata, False, numeUtilizator) Then
            ' Yes forces the opening and continues to the next check; No abandons the whole
            ' command.
            msgAbandonareBazaPret = Structura.msgDeschidereBazaPretDeschisDeviz(numeUtilizator)
            Dim drVV As DialogResult = MessageBox.Show(msgAbandonareBazaPret, "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            Select Case drVV
                Case Windows.Forms.DialogResult.Yes
                    DeschidereFortata = True '' deconturi deschise pt ca sunt alte investitii ied aceeasi structura in viitor 
                Case Windows.Forms.DialogResult.No
                    Exit Sub
            End Select
        End If

        '3) Selectez Devizele(+princ) Deschise pe ramurile investitiei
        If Structura.AreDevizeBlocateDeEl(codInvestitieSelectata, False, numeUtilizator) Then
            msgAbandonareBazaPret = Structura.msgDeschidereBazaPretDeschisDeviz(numeUtilizator)
            Dim drVV As DialogResult = MessageBox.Show(msgAbandonareBazaPret, "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            Select Case drVV
                Case Windows.Forms.DialogResult.Yes
                    DeschidereFortata = True
                Case Windows.Forms.DialogResult.No
                    Exit Sub
            End Select
        End If

        '4) Selectez Deconturile Deschise pe ramurile investitiei
        If Structura.AreDeconturiBlocateDeEl(codInvestitieSelectata, numeUtilizator) OrElse Structura.AreDeconturiBlocateDeAltii(codInvestitieSelectata, numeUtilizator) Then
            msgAbandonareBazaPret = Structura.msgDeschidereBazaPretDeschisDecont(numeUtilizator)
            Dim drDEC As DialogResult = MessageBox.Show(msgAbandonareBazaPret, "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            Select Case drDEC
                Case Windows.Forms.DialogResult.Yes
                    DeschidereFortata = True '' anterior se permitea inchiderea Basei de Pret deschisa pe Deconturi
                Case Windows.Forms.DialogResult.No
                    Exit Sub
            End Select
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If Structura.Blocata(Structura.AreBazaPretBlocata(codInvestitieSelectata, numeUtilizator)) Then
            Dim optiuni As New List(Of String)
            optiuni.Add(Retry)
            optiuni.Add(Cancel)
            optiuni.Add(ContinueAndDeblock)
            optiuni.Add(ContinueReadOnly)
            ' RezultatReturn(0) is taken as the single chosen option and compared with the option
            ' constants added above.
            Dim res As String = MessageBoxMultipleOptions.Show("Baza de pret este blocata de " + numeUtilizator, "Atentie", optiuni, -1, False, False).RezultatReturn(0)

            If res = Retry Then
                Handler_tsmiBazaDePret_Click()
                Exit Sub
            ElseIf res = ContinueAndDeblock Then
                ' Unlocking by override does not set DeschidereFortata, so unless an earlier
                ' warning set it, the 2012 editor opens in its normal mode.
                Dim mesajERR As String = "Daca utilizatorul '" + numeUtilizator + "' lucreaza pe baza de pret, iar dvs declarati ca nu lucreaza atunci riscati fie ca utilizatorul '" + numeUtilizator + "' sa-si piarda munca, fie chiar sa alterati intreaga investitie." & vbCrLf
                mesajERR += "Recomandarea Garneto este sa luati legatura cu persoana '" + numeUtilizator + "' si sa va confirme ca nu este intrata in Baza de pret pe investitia in cauza." & Microsoft.VisualBasic.ControlChars.NewLine & vbCrLf
                mesajERR += "Sunteti sigur ca utilizatorul '" + numeUtilizator + "' NU lucreaza pe baza de pret a investitiei ?"
                ' The extra confirmation is skipped when the lock holder is reported as
                ' "dumneavoastra", i.e. the current user's own lock.
                If numeUtilizator <> "dumneavoastra" AndAlso MessageBox.Show(mesajERR, "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            ElseIf res = ContinueReadOnly Then
                ' Read-only also counts as a forced opening, so the 2012 editor gets (True, False)
                ' exactly as after an accepted warning.
                DeschidereFortata = True
                alegereNumaiCitire = True
            Else
                Exit Sub
            End If

        End If


        'Verificam sa nu fie baza de pret sau structura deja folosita de alt utilizator

        Dim tipEditor As enum_TipEditor ''ex daca e deschisa baza de pret pe estimator in program, baza de pret pe decont e deschisa read only (blocata) si invers
        Dim pornireInitiala As enum_pornireInitialaListeResurse
        ' Levels 1002 to 1011 default to read-only with the three-price list. Inside that range
        ' 1003 and 1009 are refused and 1011 gets extra validation and its own list; any other
        ' level is handled by window type.
        Select Case drInvestitie.Nivel
            Case 1002 To 1011
                tipEditor = enum_TipEditor.NumaiCitire
                pornireInitiala = enum_pornireInitialaListeResurse.BazaPret_3_Preturi

                Select Case drInvestitie.Nivel

                    Case 1003
                        MessageBox.Show("Nu se pot accesa listele de resurse intr-un raport partial! Valorile resurselor sunt calculate din preturile unitare de pe fiecare deviz in parte")
                        Exit Sub

                    Case 1009
                        MessageBox.Show("Nu se pot accesa listele de resurse intr-un decont de echipamente! Valorile resurselor sunt calculate din preturile unitare de pe fiecare deviz in parte")
                        Exit Sub

                    Case 1011
                        ' A payment situation must pass validareSituatiePlata (at least one
                        ' settlement, a single update type) before its list is chosen.
                        If validareSituatiePlata(codInvestitieSelectata) = False Then Exit Sub
                        tipEditor = enum_TipEditor.NumaiCitire

                        ' The start list follows the highest TipDecont among settlements in the
                        ' sub-folders returned by getCoduriSubFolderDecont. For example, a maximum
                        ' of 2 opens PreturiRealizatDecont and a maximum of 0 opens
                        ' RealizatSituatiiPlata.
                        Dim TipDecont_ As Long = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(TipDecont) FROM Decont WHERE codStructura IN (" & frmSituatiiPlata.getCoduriSubFolderDecont(codInvestitieSelectata, enum_NivelStructuri.DecontInvestitie, enum_NivelStructuri.SubFolderDecont) & ")"))
                        Select Case TipDecont_
                            Case 2
                                pornireInitiala = enum_pornireInitialaListeResurse.BazaPret_4_PreturiRealizatDecont
                            Case 0
                                pornireInitiala = enum_pornireInitialaListeResurse.BazaPret_4_RealizatSituatiiPlata
                            Case 4
                                pornireInitiala = enum_pornireInitialaListeResurse.BazaPret_4_RetineriFaraGarantie
                            Case 1
                                pornireInitiala = enum_pornireInitialaListeResurse.BazaPret_4_Realizat
                            Case 3
                                pornireInitiala = enum_pornireInitialaListeResurse.BazaPret_4_RealizatDeCalculat
                            ' A value of 3 and any unlisted value both open RealizatDeCalculat.
                            Case Else
                                pornireInitiala = enum_pornireInitialaListeResurse.BazaPret_4_RealizatDeCalculat
                        End Select
                End Select
            Case Else
                ' Outside the report levels, only the Estimator window reaches an editor, and it
                ' opens editable; Antemasuratoare and Decont are refused with a message.
                Select Case _tipFereastra
                    Case enum_TipFereastraInvestitii.Antemasuratoare
                        MessageBox.Show("Pe antemasuratoare nu se poate edita baza de pret! Luati legatura cu serviciul tehnic GarneTo.", "Atentie")
                        Exit Sub
                    Case enum_TipFereastraInvestitii.Decont
                        MessageBox.Show("Nu se poate edita baza de pret pe o investitie contractata decat pentru o situatie de plata", "Atentie")
                        Exit Sub
                    Case enum_TipFereastraInvestitii.Estimator
                        tipEditor = enum_TipEditor.Editabil
                        pornireInitiala = enum_pornireInitialaListeResurse.BazaPret_3_Preturi
                End Select
        End Select

        ' Records a checkpoint on the stopwatch started at the top of the handler, timing how long
        ' the validations took.
        frmWinDocBase.frmCronometru_timpIntermediar("validari pana la deschidere")

        If GarneTo.Utilitare.SetariFormatare.Activeaza_Baza_Pret_vechi Then
            If alegereNumaiCitire Then tipEditor = enum_TipEditor.NumaiCitire
            ' The same code is passed as both the first and second argument, together with the
            ' connection string used everywhere else in this form.
            Dim frmLista As frmLista = frmLista.getInstance(codInvestitieSelectata, codInvestitieSelectata, Nothing, tipEditor, pornireInitiala, utilDB.dataBaseConnectionString, False)
            ' Sharing this window's MdiParent makes the editor a sibling child window in the same
            ' MDI container.
            frmLista.MdiParent = Me.MdiParent
            frmLista.BringToFront()
            frmWinDocBase.frmCronometru_timpIntermediar("initializare devize")

            frmLista.Show()
        End If

        If GarneTo.Utilitare.SetariFormatare.Activeaza_Alfa_Baza_Pret_2012 Then

            ' The second and third arguments are always opposites, so a forced opening never sets
            ' the third flag.
            Dim frmLista_2012 As frmLista_2012 = frmLista_2012.getInstanceInvestitie(codInvestitieSelectata, DeschidereFortata, Not (DeschidereFortata))
            frmLista_2012.MdiParent = Me.MdiParent
            frmLista_2012.BringToFront()
            frmWinDocBase.frmCronometru_timpIntermediar("initializare devize")

            frmLista_2012.Show()
        End If

    End Sub

    ''' <summary>
    ''' Opens equipment attachment for the selected node after the same window-type rights checks,
    ''' plus an application-level Editoare right. None of the price-base lock checks run here, and
    ''' the returned form is not used further.
    ''' </summary>
    Private Sub Handler_tsmiBazaDePretEchipamente_Click()

        If _tipFereastra = enum_TipFereastraInvestitii.Estimator AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditarePreturiEstimator) Then
            Exit Sub
        End If
        If _tipFereastra = enum_TipFereastraInvestitii.Decont AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditarePreturiDecont) Then
            MessageBox.Show(String.Format("Drepturile dumneavoastra de acces nu va permit editarea preturilor din baza de pret"), "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim codInvestitieSelectata As Long = trvInvestitii.SelectedDataSourceNode.codNod

        If clsDrepturiAplicatie.drepturiAplicatie.Editoare = False Then
            clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
            Exit Sub
        End If
        Dim f As Form = deschidere_frmAtasareEchipamente(codInvestitieSelectata)

    End Sub

    ''' <summary>
    ''' Checks the payment situation's settlements: it reads the situation's date and parent, then
    ''' looks at Decont rows whose structure lies three parent links below that parent (S1 to S2 to
    ''' S3, with S3's parent equal to codPRincipal) and whose date matches. There must be at least
    ''' one such row, and all of them must share one TipDecont.
    ''' </summary>
    Private Function validareSituatiePlata(ByVal codSitPlata As Long) As Boolean

        Dim dataSituatiePlata As Date = CDate(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & codSitPlata.ToString))
        Dim codPRincipal As Long = CLng(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codSitPlata.ToString))
        Dim query As String = _
        " SELECT COUNT(D.codDecont) as cD" & _
        " FROM Decont D INNER JOIN Structura S1 ON D.codStructura=S1.codStructura " & _
        " INNER JOIN Structura S2 ON S1.codParinte=S2.codStructura " & _
        " INNER JOIN Structura S3 ON S2.codParinte=S3.codStructura " & _
        " WHERE S3.codParinte = " & codPRincipal.ToString & " AND D.Data=" & Optim.DataInString(dataSituatiePlata)
        ' The count runs first, so the MAX-MIN query below always has at least one matching row to
        ' aggregate.
        Dim cnt As Integer = CInt(utilDB.executeScalar(query))
        If cnt = 0 Then
            MessageBox.Show("Nu aveti nici un deviz decontat. Pentru a putea deschide baza de pret trebuie minim un deviz decontat", "Atentie")
            Return False
        End If

        Dim query1 As String = _
        " SELECT (MAX(D.TipDecont)-MIN(D.TipDecont)) as diferenta " & _
        " FROM Decont D INNER JOIN Structura S1 ON D.codStructura=S1.codStructura " & _
        " INNER JOIN Structura S2 ON S1.codParinte=S2.codStructura " & _
        " INNER JOIN Structura S3 ON S2.codParinte=S3.codStructura " & _
        " WHERE S3.codParinte = " & codPRincipal.ToString & " AND D.Data=" & Optim.DataInString(dataSituatiePlata)
        ' For example, settlements with TipDecont 1 and 2 on the same date give 2-1 = 1, so the
        ' price base is refused; all 1s give 0 and pass.
        Dim diferenta As Integer = CInt(utilDB.executeScalar(query1))
        If diferenta <> 0 Then
            MessageBox.Show("Aceasta situatie de plata contine deconturi cu mai multe tipuri de actualizare. Baza de pret nu se poate deschide", "Atentie")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Opens article replacement for either the selected tree node or the distinct nodes behind the
    ''' selected grid cells, refusing when other users hold open elements under the selected tree
    ''' node. The tree is reloaded once the dialog closes.
    ''' </summary>
    Private Sub Handler_tsmiInlocuireArticoleInDeviz_Click()

        If Structura.AreElementeBlocateDeAltii(trvInvestitii.SelectedDataSourceNode.codNod, False) Then
            MessageBox.Show("Nu puteti utiliza functia deoarece exista elemente deschise de alti utilizatori")
            Exit Sub
        End If

        Dim listaCoduriSelectate As String

        If _controlSelectat Is trvInvestitii Then
            listaCoduriSelectate = trvInvestitii.SelectedDataSourceNode.codNod.ToString
        Else
            ' Starts as "0" so every code can be appended as ", code ". The surrounding spaces let
            ' Contains detect duplicates when several cells of one row are selected. For example,
            ' codes 15, 15 and 20 give "0, 15 , 20 ", and Substring(2) turns that into " 15 , 20
            ' ".
            listaCoduriSelectate = "0"
            For Each dgvCel As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
                If Not listaCoduriSelectate.Contains(" " & CType(CType(dgvCel.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod.ToString() & " ") Then
                    listaCoduriSelectate = listaCoduriSelectate & ", " & CType(CType(dgvCel.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod.ToString() & " "
                End If
            Next
            ' When no cells are selected the list stays "0" and is passed on as is.
            If listaCoduriSelectate <> "0" Then
                listaCoduriSelectate = listaCoduriSelectate.Substring(2)
            End If
        End If


        Dim frm As frmInlocuireArticolInInvestitie = frmInlocuireArticolInInvestitie.getInstance(listaCoduriSelectate, True)
        frm.ShowDialog()
        ' Reloads the current node after the modal dialog closes, so the tree shows whatever the
        ' replacement changed.
        reincarcareNodCurentTree()
    End Sub


    Private Sub Handler_tsmiPreluareArticoleDinDeviz_Click()
        ' Hands only the selected tree node's code to clsSalvatorArticoleDeviz; grid selection is
        ' ignored here.
        clsSalvatorArticoleDeviz.salveaza(trvInvestitii.SelectedDataSourceNode.codNod)
    End Sub

    ''' <summary>
    ''' Builds the same code list as article replacement (tree node, or deduplicated grid codes
    ''' stripped of the leading "0,") but skips the lock check. It passes the window type so the
    ''' transport dialog knows the context.
    ''' </summary>
    Private Sub Handler_tsmiGenerareTransport_Click()

        Dim listaCoduriSelectate As String
        If _controlSelectat Is trvInvestitii Then
            listaCoduriSelectate = trvInvestitii.SelectedDataSourceNode.codNod.ToString
        Else
            listaCoduriSelectate = "0"
            For Each dgvCel As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
                If Not listaCoduriSelectate.Contains(" " & CType(CType(dgvCel.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod.ToString() & " ") Then
                    listaCoduriSelectate = listaCoduriSelectate & ", " & CType(CType(dgvCel.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod.ToString() & " "
                End If
            Next
            If listaCoduriSelectate <> "0" Then
                listaCoduriSelectate = listaCoduriSelectate.Substring(2)
            End If

        End If

        Dim frm As frmTransportGrupeMateriale = frmTransportGrupeMateriale.getInstance(listaCoduriSelectate, _tipFereastra, True)
        frm.ShowDialog()
    End Sub
    Private Sub Handler_tsmiPreluareAliasuriDinDevize_Click()
        ' Levels 1 to 99 are expanded into their investment codes by getCoduriInvestitii; level
        ' 100 is used directly; any other level exits without the success message.
        If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < 100 AndAlso trvInvestitii.SelectedDataSourceNode.DataSource.Nivel > 0 Then
            Dim listaCoduriSelectate As String
            listaCoduriSelectate = UtilInv.getCoduriInvestitii(trvInvestitii.SelectedDataSourceNode.codNod.ToString)
            UtilInv.PreluareAliasuriDevize(listaCoduriSelectate)
        ElseIf trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 100 Then
            UtilInv.PreluareAliasuriDevize(trvInvestitii.SelectedDataSourceNode.codNod.ToString)
        Else
            Exit Sub
        End If

        MessageBox.Show("Aliasurile au fost preluate cu succes", "Informatie", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Same lock check and code-list building as article replacement, then a modal sync dialog. The
    ''' tree is not reloaded afterwards.
    ''' </summary>
    Private Sub Handler_tsmiSincronizareResurseBPResurseSurse_Click()

        If Structura.AreElementeBlocateDeAltii(trvInvestitii.SelectedDataSourceNode.codNod, False) Then
            MessageBox.Show("Nu puteti utiliza functia deoarece exista elemente deschise de alti utilizatori")
            Exit Sub
        End If

        Dim listaCoduriSelectate As String
        If _controlSelectat Is trvInvestitii Then
            listaCoduriSelectate = trvInvestitii.SelectedDataSourceNode.codNod.ToString
        Else
            listaCoduriSelectate = "0"
            For Each dgvCel As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
                If Not listaCoduriSelectate.Contains(" " & CType(CType(dgvCel.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod.ToString() & " ") Then
                    listaCoduriSelectate = listaCoduriSelectate & ", " & CType(CType(dgvCel.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod.ToString() & " "
                End If
            Next
            If listaCoduriSelectate <> "0" Then
                listaCoduriSelectate = listaCoduriSelectate.Substring(2)
            End If
        End If

        Dim frmSR As New frmSincronizareResurseBP(listaCoduriSelectate)
        frmSR.ShowDialog()

    End Sub

    Private Sub Handler_tsmiDeblocareInvestitie_Click()
        '=========================================================================================================================
        MessageBox.Show("Neimplementat")
        Exit Sub
        '=========================================================================================================================

    End Sub

    Private Sub Handler_tsmiBlocareInvestitie_Click()
        '=========================================================================================================================
        MessageBox.Show("Neimplementat")
        Exit Sub
        '=========================================================================================================================
    End Sub

    ''' <summary>
    ''' Empties the selected collection: after the rights checks and a confirmation that defaults to
    ''' No, it deletes every direct child that is not Finalizat in one transaction. It then rebuilds
    ''' those children's tree rows and the grid.
    ''' </summary>
    Private Sub Handler_tsmiGolireColectie_Click()


        If _tipFereastra = enum_TipFereastraInvestitii.Antemasuratoare AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.StergereStructuriAntemasuratoare) Then
            Exit Sub
        End If
        If _tipFereastra = enum_TipFereastraInvestitii.Estimator AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.StergereStructuriEstimator) Then
            Exit Sub
        End If
        If _tipFereastra = enum_TipFereastraInvestitii.Decont AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.StergereStructuriDecont) Then
            MessageBox.Show(String.Format("Drepturile dumneavoastra de acces nu va permit stergerea de structuri"), "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '=========================================================================================================================
        ' ***Procedura de Golire Colectie
        ' Nu pot exista elemente active
        ' Toate elementele vor fi sterse, chiar daca au fost adaugati de mai mult timp
        '=========================================================================================================================

        If MessageBox.Show("Sunteti sigur ca doriti golirea colectiei '" + _
                           trvInvestitii.SelectedDataSourceNode.DataSource.Denumire + "' ?", _
                           "Golire", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
                       <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If


        ' Captured before the database work so the tree refresh afterwards still refers to the
        ' same node.
        Dim selectedNode As GarneTo.DataSourceComponents.DataSourceTreeNode = trvInvestitii.SelectedDataSourceNode
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        ' All deletions share one transaction on this connection, and the command is built on it,
        ' so StergereStructura runs inside it.
        Dim trn As SqlTransaction = cnn.BeginTransaction()
        Try
            Dim cmd As New SqlCommand("", cnn, trn)
            ' Gives each statement the connection's timeout value, since deleting large structures
            ' can run long.
            cmd.CommandTimeout = cnn.ConnectionTimeout

            Dim codStructuraTop As Long
            Dim codInvestitie As Long
            ' ----- Sterg elementele din Structura
            Dim nodeRoot As GarneTo.DataSourceComponents.DataSourceTreeNode
            For Each nodeRoot In selectedNode.Nodes
                codInvestitie = nodeRoot.codNod
                ' Children whose top structure is the archive or recycle root are deleted with
                ' CodAscuns instead of Recycle.
                codStructuraTop = getCodSturcturaTop(codInvestitie)
                Dim tipStergereStructura As enum_TipStergereStructura = enum_TipStergereStructura.Recycle
                If codStructuraTop = codParinteArhiva OrElse codStructuraTop = codParinteRecycle Then
                    tipStergereStructura = enum_TipStergereStructura.CodAscuns
                End If
                ' Finalizat children are skipped and stay in the collection.
                If Not nodeRoot.DataSource.Finalizat Then
                    StergereStructura(cmd, nodeRoot.codNod, nodeRoot.DataSource.Nivel, tipStergereStructura)
                End If
            Next
            trn.Commit()
        Finally
            ' Runs whether or not the loop succeeded. Any exception from Rollback or Init is
            ' swallowed by the empty Catch, and the connection is then closed in every case.
            Try
                trn.Rollback()
                Init()
            Catch
            End Try
            cnn.Close()
        End Try
        ' ----- Refac Treeview
        For Each drNod As TreeViewSourceRow In _dtTree.Select("codParinte=" & CStr(selectedNode.codNod))
            Dim codStructura As Long = drNod.codNod
            drNod.Delete()
            AddStructuraNouaTree(codStructura, False)
        Next
        ' ----- Refac Grid
        FillGridStructura(True)
    End Sub


    ''' <summary>
    ''' Deletes the current selection in recycle mode through Stergere_Arhivare, after the rights
    ''' checks for the window type and a confirmation whose default button is No.
    ''' </summary>
    Private Sub Handler_tsmiStergere_Click()

        If _tipFereastra = enum_TipFereastraInvestitii.Estimator AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.StergereStructuriEstimator) Then
            Exit Sub
        End If
        If _tipFereastra = enum_TipFereastraInvestitii.Antemasuratoare AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.StergereStructuriAntemasuratoare) Then
            Exit Sub
        End If
        If _tipFereastra = enum_TipFereastraInvestitii.Decont AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.StergereStructuriDecont) Then
            MessageBox.Show(String.Format("Drepturile dumneavoastra de acces nu va permit stergerea de structuri"), "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        If MessageBox.Show("Sunteti sigur ca doriti stergerea?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Stergere_Arhivare(enum_TipStergereStructura.Recycle)
        End If

    End Sub

#End Region

End Class
