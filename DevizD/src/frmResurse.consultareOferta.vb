' Lets the user attach supplier offers to the resource selected in the tree or grid, and edit
' lists, equipment and materials, by chaining modal dialogs and writing the results to the
' database. The offer flows start from the tree node type: a search form returns parallel
' collections of chosen offer codes, units, names and price codes, indexed together by the same
' loop counter. For each chosen offer a unit ratio is asked when the units differ, then a link row
' is written and the grid is refilled. The edit methods open a wizard or dialog and, on OK,
' refresh the grid or the tree table `_tblTreeResurse`. With `Option Compare Text`, every `=`
' between strings here ignores case.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilControale
Imports GarneTo.DataSourceComponents
Imports GarneTo.PM.Clase
Imports GarneTo.ConstructPM.Constante
Imports Microsoft.SqlServer.Management.Smo
Imports DevizD.SpecificRESURSE

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "Declaratii"
    'Variabila care stocheaza tabela in care s-au incarcat toate datele necesare evidentierii resurselor din deviz

#End Region

#Region "Enum"
#End Region

    ''' <summary>
    ''' Adds offers to the list selected in the tree. The list type stored in ListaResurse picks one
    ''' of two branches: materials, where weight and freight are also asked and a stored procedure
    ''' inserts the row, or machinery, where only the ratio is asked. Each branch repeats search,
    ''' insert and refresh until the search form is cancelled.
    ''' </summary>
    Private Sub consultaOfertaListaAnexe()
        If treeResurse.GetTipNod = TipNodTree.ListaMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then

            'Variabila ce retine codul listei anexe selectate
            Dim codLista As Long
            ' The outer `If` admits only these two node types, so `codLista` is always set by one
            ' of the two branches.
            If treeResurse.GetTipNod = TipNodTree.ListaMateriale Then
                codLista = codListaResurseMaterialReal
            ElseIf treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then
                codLista = codListaResurseUtilajReal
            End If

            'Determinarea tipului listei si deschiderea formelor corespunzatoare pentru adaugarea ofertelor
            Dim strSQL As String = "SELECT Tip FROM ListaResurse WHERE codListaResurse =" & codLista
            ' `Tip` is read from the database, not from the tree node. A material list whose
            ' stored type is not `Utilaj` therefore takes the material branch.
            Dim tipListaCurenta As Long = CInt(utilDB.executeScalar(strSQL))

            ' Every type other than `Utilaj` goes through the material path.
            If tipListaCurenta <> TipListaResurse.Utilaj Then 'Daca materialul este de tip material

                'Aflarea denumirii materialului (editat)
                strSQL = "SELECT Denumire FROM ListaResurse WHERE codListaResurse =" & codLista
                ' Stored list names carry the 7-character prefix "Lista: " written by
                ' `modificareListaAnexe`, and `Substring(7)` drops it. For example, "Lista: Ciment
                ' Portland" gives "Ciment Portland". A name shorter than 7 characters makes
                ' `Substring` throw.
                Dim criteriu As String = CStr(utilDB.executeScalar(strSQL)).Substring(7)
                ' Keeps only the first word as the search criterion: "Ciment Portland" becomes
                ' "Ciment". The test is `> 0`, so a space at index 0 leaves the text unchanged.
                If criteriu.IndexOf(" ") > 0 Then criteriu = criteriu.Substring(0, criteriu.IndexOf(" "))

                'Apelul frmCautare
                Dim fc As New frmCautare(frmCautare.enum_SursaFindAdd.consultareofertematerialelistaanexe, criteriu, "Consultare oferta lista anexe", "Introduceti un criteriu de cautare!")
                ' The same search form is shown again after each batch of inserts, so several
                ' batches can be added. Only Cancel ends the loop.
                While fc.ShowDialog <> System.Windows.Forms.DialogResult.Cancel

                    'Variabile pentru unitatile de masura ale resurselor
                    Dim um As String = utilDB.executeScalar("SELECT UM FROM ListaResurse WHERE codListaResurse = " & codLista).ToString
                    ' SQL `SUBSTRING` is 1-based, so starting at 8 strips the same 7-character
                    ' "Lista: " prefix as `Substring(7)` above.
                    Dim denumSimpla As String = utilDB.executeScalar("SELECT SUBSTRING(Denumire,8,LEN(Denumire)) FROM ListaResurse WHERE codListaResurse = " & codLista).ToString

                    'Afectarea coeficientului
                    Dim raport As Decimal
                    Dim unitateMasura_Oferta As String
                    Dim denumireResursa_Oferta As String

                    'Variabila care retine daca se doreste evitarea intrebarilor
                    Dim intrebaMereu As Boolean = False

                    ' `CoduriMaterialOferta`, `UMResurse`, `DenumireResurse`, `CoduriResurseAlese`
                    ' and `CoduriPretResurseAlese` are read at the same index `i`. They must stay
                    ' the same length and order.
                    For i As Integer = 0 To fc.CoduriMaterialOferta.Count - 1

                        unitateMasura_Oferta = fc.UMResurse(i)
                        denumireResursa_Oferta = fc.DenumireResurse(i)


                        'Apelul formului MsgCnt
                        Dim mesaj As String = "Cate kg are materialul " & vbCrLf & denumireResursa_Oferta & " pe unitatea de masura (" & unitateMasura_Oferta & ")"
                        ' A new weight form is built for every offer. The values written to the
                        ' procedure (`Suma`, `Fraht`, `cmbMonedaFraht`, `CodEx`) come from this
                        ' instance.
                        Dim fgreutate As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.greutatecodofertalista, "Greutate", mesaj, unitateMasura_Oferta)
                        fgreutate.txtFurn.Text = fc.CoduriResurseAlese(i).ToString
                        ' Once the box has been ticked, each later offer's form is created with
                        ' the box ticked and is not shown. Its values are then whatever the fresh
                        ' form holds without user input.
                        fgreutate.ckbPozitie.Checked = intrebaMereu

                        If Not intrebaMereu Then
                            ' Cancel leaves the whole method. Offers already inserted in this
                            ' batch stay in the database, but the grid refresh and the stopwatch
                            ' stop below are skipped.
                            If fgreutate.ShowDialog = DialogResult.Cancel Then Exit Sub
                        End If
                        ' Carries the box state into the next iteration. Unticking it on a shown
                        ' dialog restores the prompt for the next offer.
                        intrebaMereu = fgreutate.ckbPozitie.Checked

                        ' A list unit of "xx" counts as matching any offer unit, and so do
                        ' identical units. In both cases the ratio is 1 and no ratio dialog opens.
                        If Not ((um.ToLower = "xx") OrElse (um.ToLower = unitateMasura_Oferta.ToLower)) Then
                            'Afectarea coeficientului
                            Dim frUM As New frmRaportUM("1 " & um & " " & denumSimpla, unitateMasura_Oferta & " " & denumireResursa_Oferta, "?,???")
                            If frUM.ShowDialog = DialogResult.Cancel Then Exit Sub
                            ' When the dialog reports the ratio inverted, its reciprocal is
                            ' stored. For example, an entered 4 becomes 0.25.
                            If frUM.Inversat Then
                                raport = 1 / frUM.Raport
                            Else : raport = frUM.Raport
                            End If
                        Else : raport = 1
                        End If

                        'Inserarea materialului in ListaMaterialeAnexe
                        frmWinDocBase.frmCronometru_startCronometrare()
                        ' Each offer gets its own command and connection, opened and closed inside
                        ' this iteration.
                        Dim cmd As SqlCommand = createSProcCommand("addMaterialOfertaListaAnexe")

                        'Parametru pentru obtinerea codului
                        Dim clsGC As New GarneTo.Utilitare.clsGetCod("MaterialTehnologic", "codMaterial")

                        cmd.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = clsGC.getCod                           'Codul materialului
                        cmd.Parameters.Add("@codLista", SqlDbType.BigInt).Value = codLista                                  'Codul listei anexe
                        cmd.Parameters.Add("@codMaterialOferta", SqlDbType.BigInt).Value = fc.CoduriMaterialOferta(i)       'Codul materialului oferta
                        cmd.Parameters.Add("@codPretMaterialOferta", SqlDbType.BigInt).Value = fc.CoduriPretResurseAlese(i) 'Codul de pret al materialului oferta
                        cmd.Parameters.Add("@denumMaterialOferta", SqlDbType.VarChar, 255).Value = fc.DenumireResurse(i)    'Denumire material oferta
                        cmd.Parameters.Add("@Greutate", SqlDbType.Float).Value = fgreutate.Suma                             'Greutatea
                        cmd.Parameters.Add("@Fraht", SqlDbType.Decimal).Value = fgreutate.Fraht                             'Fraht Material Oferta
                        cmd.Parameters.Add("@MonedaFraht", SqlDbType.VarChar, 255).Value = fgreutate.cmbMonedaFraht.Text    'Moneda materialului Oferta
                        cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = fgreutate.CodEx
                        cmd.Parameters.Add("@raportMaterialLista", SqlDbType.Float).Value = raport

                        ' The connection is opened on the command, so the transaction must be
                        ' created on that same connection and assigned to the command before it
                        ' executes.
                        cmd.Connection.Open()
                        Dim tr As SqlTransaction = cmd.Connection.BeginTransaction
                        cmd.Transaction = tr
                        Try
                            'Executarea comenzii
                            cmd.ExecuteNonQuery()

                            'Commit
                            clsGetCod.SalvareCod()
                            ' The commit comes after `clsGetCod.SalvareCod()`. An exception in
                            ' either call skips the commit and jumps to `Finally`, where the
                            ' rollback undoes the insert.
                            tr.Commit()

                        Finally
                            'Pentru siguranta se va efectua Close al clasei SqlConnection
                            Try
                                ' This runs on every path. After a successful commit the
                                ' transaction is already complete and `Rollback` throws, and the
                                ' empty `Catch` absorbs that.
                                tr.Rollback()
                            Catch
                            End Try
                            ' Closing in `Finally` releases the connection even when
                            ' `ExecuteNonQuery` throws. The exception itself still propagates out
                            ' of the method.
                            cmd.Connection.Close()
                        End Try

                    Next

                    'Actualizarea gridului si treeviewului
                    filltblResurseListeAnexe()
                    ' If refilling the list grid leaves no rows, the general grid fill runs as a
                    ' fallback.
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If

                    ' Matches the `frmCronometru_startCronometrare` call made inside the loop for
                    ' each offer. It is reached only when no dialog was cancelled during the
                    ' batch.
                    frmWinDocBase.frmCronometru_stopCronometrare("Consultare Oferta Lista Anexe")
                End While

            Else 'Daca resursa cautata este un utilaj

                'Aflarea denumirii materialului (editat)
                strSQL = "SELECT Denumire FROM ListaResurse WHERE codListaResurse =" & codLista
                ' Same name-to-criterion reduction as the material branch: drop the "Lista: "
                ' prefix, then keep the first word.
                Dim criteriu As String = CStr(utilDB.executeScalar(strSQL)).Substring(7)
                If criteriu.IndexOf(" ") > 0 Then criteriu = criteriu.Substring(0, criteriu.IndexOf(" "))

                'Apelul frmCautare
                Dim fc As New frmCautare(frmCautare.enum_SursaFindAdd.consultareoferteutilajelistautilaje, criteriu, "Consultare oferta lista anexe utilaj", "Introduceti un criteriu de cautare!")
                ' The machinery search form, like the material one, is shown again after each
                ' batch until Cancel.
                While fc.ShowDialog <> System.Windows.Forms.DialogResult.Cancel

                    'Variabile pentru unitatile de masura ale resurselor
                    Dim um As String = utilDB.executeScalar("SELECT UM FROM ListaResurse WHERE codListaResurse = " & codLista).ToString
                    Dim denumSimpla As String = utilDB.executeScalar("SELECT SUBSTRING(Denumire,8,LEN(Denumire)) FROM ListaResurse WHERE codListaResurse = " & codLista).ToString

                    'Afectarea coeficientului
                    Dim unitateMasura_Oferta As String
                    Dim denumireResursa_Oferta As String
                    Dim raport As Decimal

                    For i As Integer = 0 To fc.CoduriMaterialOferta.Count - 1

                        unitateMasura_Oferta = fc.UMResurse(i)
                        denumireResursa_Oferta = fc.DenumireResurse(i)

                        'Afectarea coeficientului
                        Dim frUM As New frmRaportUM("1 " & um & " " & denumSimpla, unitateMasura_Oferta & " " & denumireResursa_Oferta, "?,???")
                        ' Cancel exits the method. Offers inserted earlier in the batch are kept
                        ' and the grid is not refreshed.
                        If frUM.ShowDialog = DialogResult.Cancel Then Exit Sub
                        ' Stored as entered, or as its reciprocal when inverted. For example,
                        ' entering 2 inverted stores 0.5.
                        raport = frUM.Raport
                        If frUM.Inversat Then
                            raport = 1 / frUM.Raport
                        End If

                        'Inserarea materialului in ListaMaterialeAnexe
                        frmWinDocBase.frmCronometru_startCronometrare()
                        ' No code is generated and no weight or freight is asked for machinery.
                        ' `@codEx` is always passed as an empty string.
                        Dim cmd As SqlCommand = createSProcCommand("addUtilajOfertaListaUtilaje")
                        cmd.Parameters.Add("@codUtilajOferta", SqlDbType.Int).Value = fc.CoduriMaterialOferta(i)                'Codul materialului
                        cmd.Parameters.Add("@codPretUtilajOferta", SqlDbType.Int).Value = fc.CoduriPretResurseAlese(i)        'Codul de pret al materialului oferta
                        cmd.Parameters.Add("@denumUtilajOferta", SqlDbType.VarChar, 255).Value = fc.DenumireResurse(i)       'Denumire material oferta
                        cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = ""
                        ' `codLista` is a `Long` but is sent as `SqlDbType.Int`, unlike the
                        ' `BigInt` used in the material branch.
                        cmd.Parameters.Add("@codLista", SqlDbType.Int).Value = codLista                                        'Codul listei anexe
                        cmd.Parameters.Add("@raportUtilajLista", SqlDbType.Float).Value = raport                               'Raportul utilajului in lista

                        cmd.Connection.Open()
                        Dim tr As SqlTransaction = cmd.Connection.BeginTransaction
                        cmd.Transaction = tr
                        Try
                            'Executarea comenzii
                            cmd.ExecuteNonQuery()
                            ' The commit is the last statement in `Try`. The `Rollback` in
                            ' `Finally` then throws and is swallowed, exactly as in the material
                            ' branch.
                            tr.Commit()
                        Finally
                            'Pentru siguranta se va efectua Close al clasei SqlConnection
                            Try
                                tr.Rollback()
                            Catch
                            End Try
                            cmd.Connection.Close()
                        End Try

                    Next

                    'Actualizarea gridului si treeviewului
                    filltblResurseListeAnexe()
                    ' Falls back to the general grid fill when the list grid comes back empty.
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If

                    frmWinDocBase.frmCronometru_stopCronometrare("Consultare Oferta Lista Anexe Utilaje")
                End While

            End If

        End If
    End Sub

    ''' <summary>
    ''' Routes the tree-level "consult offer" action by node type. Only list nodes are handled in
    ''' this file, and other node types do nothing.
    ''' </summary>
    Private Sub consultareOferta()
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje
                consultaOfertaListaAnexe()

            Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                adaugareMaterialeOferta()

            Case TipNodTree.Utilaje, TipNodTree.UtilajeGrupa
                adaugareUtilajeOferte()

        End Select
    End Sub

    ''' <summary>
    ''' Links offers to the material on the current grid row. CAEN/CPSA nodes refresh the material
    ''' price grid, and list nodes refresh the list price grid. Each offer is processed in its own
    ''' `Try`.
    ''' </summary>
    Private Sub consultaOfertaPreturiMateriale()
        If treeResurse.GetTipNod = TipNodTree.MaterialeCAEN OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCPSA Then
            'Adugarea de oferte de materiale pe grid-ul materialelor CAEN/CPSA
            If dgvResurse.CurrentRow IsNot Nothing Then

                'Obtinerea numelui materialului
                Dim denumire As String = dgvResurse.CurrentRow.Cells("denumire").Value.ToString.Split(Chr(32))(0)

                'Obtinerea codului resursei pe linia curenta
                Dim codMat As Long = CLng(dgvResurse.CurrentRow.Cells("codMaterial").Value)

                'Incantarea frmCautare
                Dim fc As New frmCautare(frmCautare.enum_SursaFindAdd.consultareofertemateriale, codMat, denumire, "Consultare oferte materiale", "Rezultatele cautarii dupa criteriul: Incepe cu " & denumire)
                ' Only OK continues. Unlike the tree-level flow, the search form is shown once and
                ' not in a loop.
                If fc.ShowDialog <> DialogResult.OK Then Exit Sub

                ' The current row is re-read on every iteration, after the previous iteration's
                ' refill. The unit and name therefore come from whichever row is current after
                ' each refill.
                For i As Integer = 0 To fc.CoduriMaterialOferta.Count - 1
                    Try
                        'Obtinerea codului resursei pe linia selectata, obtinerea UM-ului materialului si denumirea materialului asociat bazei de date
                        Dim UM_BazaDate, Denum_BazaDate As String
                        Dim raport As Decimal
                        ' Both cells are converted with `ToString`, so a null cell value would
                        ' throw. That exception is caught below and the loop moves on to the next
                        ' offer.
                        UM_BazaDate = dgvResurse.CurrentRow.Cells("UM").Value.ToString
                        Denum_BazaDate = dgvResurse.CurrentRow.Cells("Denumire").Value.ToString

                        'Inseram in baza de date coeficientul aceleiasi resurse Material Tehnologic
                        If Not UM_BazaDate.ToLower = fc.UMResurse(i).ToLower Then
                            ' The direction is opposite to the list flow above: one offer unit is
                            ' related to the material's unit. The inversion flag flips it, so 3
                            ' inverted is stored as about 0.3333.
                            Dim frUM As New frmRaportUM("1 " & fc.UMResurse(i) & " " & fc.DenumireResurse(i), UM_BazaDate & " " & Denum_BazaDate, "?,???")
                            ' Only OK gives a ratio. Any other result disposes the dialog and
                            ' skips this offer without inserting a link.
                            If frUM.ShowDialog = DialogResult.OK Then
                                raport = frUM.Raport
                                If frUM.Inversat Then
                                    raport = 1 / frUM.Raport
                                End If
                            Else
                                frUM.Dispose()
                                Continue For
                            End If
                            frUM.Dispose()
                        Else
                            raport = 1
                        End If

                        ' The insert goes straight into the link table as concatenated SQL. The
                        ' ratio goes through `VirgulaInPunctDec` before being placed in the
                        ' statement text.
                        utilDB.executeNonQuery("INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) VALUES (" & codMat & "," & fc.CoduriMaterialOferta(i) & "," & utilDB.VirgulaInPunctDec(raport) & ")")

                        'Reafisarea grid-ului
                        fillPreturiMaterialeCAEN()
                        ' Same empty-grid fallback to `fillGrid` as in the other flows.
                        If dgvResurse.Rows.Count = 0 Then
                            fillGrid()
                        End If
                    Catch ex As Exception
                        ' Every exception in this iteration is shown with its own message.
                        ' The loop then continues with the next offer.
                        MessageBox.Show(ex.Message)
                    End Try
                Next


            End If

        ElseIf treeResurse.GetTipNod = TipNodTree.ListaMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListeAnexeMateriale Then
            'Adugarea de oferte de materiale pe grid-ul listelor
            If dgvResurse.CurrentRow IsNot Nothing Then

                'Obtinerea numelui materialului
                Dim denumire As String = dgvResurse.CurrentRow.Cells("denumire").Value.ToString.Split(Chr(32))(0)

                'Obtinerea codului resursei pe linia curenta
                Dim codMat As Long = CLng(dgvResurse.CurrentRow.Cells("codMaterial").Value)

                'Incantarea frmCautare
                Dim fc As New frmCautare(frmCautare.enum_SursaFindAdd.consultareofertematerialelistaanexe, codMat, denumire, "Consultare oferte materiale", "Rezultatele cautarii dupa criteriul: Incepe cu " & denumire)
                If fc.ShowDialog <> DialogResult.OK Then Exit Sub

                ' This branch repeats the CAEN/CPSA logic, but refreshes with
                ' `fillPreturiListaAnexe`. It is reached for list nodes, including those routed
                ' here by `consultareOfertaGridPreturi`.
                For i As Integer = 0 To fc.CoduriMaterialOferta.Count - 1
                    ' In the list branch, failures are shown with their message and the loop
                    ' goes on with the next offer.
                    Try
                        'Obtinerea codului resursei pe linia selectata, obtinerea UM-ului materialului si denumirea materialului asociat bazei de date
                        Dim UM_BazaDate, Denum_BazaDate As String
                        Dim raport As Decimal
                        UM_BazaDate = dgvResurse.CurrentRow.Cells("UM").Value.ToString
                        Denum_BazaDate = dgvResurse.CurrentRow.Cells("Denumire").Value.ToString

                        'Inseram in baza de date coeficientul aceleiasi resurse Material Tehnologic
                        If Not UM_BazaDate.ToLower = fc.UMResurse(i).ToLower Then
                            ' Asks how many material units one offer unit is worth, as in the
                            ' CAEN/CPSA branch above.
                            Dim frUM As New frmRaportUM("1 " & fc.UMResurse(i) & " " & fc.DenumireResurse(i), UM_BazaDate & " " & Denum_BazaDate, "?,???")
                            If frUM.ShowDialog = DialogResult.OK Then
                                raport = frUM.Raport
                                If frUM.Inversat Then
                                    raport = 1 / frUM.Raport
                                End If
                            Else
                                frUM.Dispose()
                                Continue For
                            End If
                            frUM.Dispose()
                        Else
                            raport = 1
                        End If

                        ' Writes the same link table as the CAEN/CPSA branch, keyed by the row's
                        ' `codMaterial`.
                        utilDB.executeNonQuery("INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) VALUES (" & codMat & "," & fc.CoduriMaterialOferta(i) & "," & utilDB.VirgulaInPunctDec(raport) & ")")

                        'Reafisarea grid-ului
                        fillPreturiListaAnexe()
                        If dgvResurse.Rows.Count = 0 Then
                            fillGrid()
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Next

            End If

        End If
    End Sub

    ''' <summary>
    ''' For machinery nodes, links offers to the machine on the current row. The second branch, for
    ''' list nodes, writes material links. In that branch a cancelled ratio dialog does not skip the
    ''' offer, and errors are not shown.
    ''' </summary>
    Private Sub consultaOfertaPreturiUtilaje()
        If treeResurse.GetTipNod = TipNodTree.UtilajeGrupa OrElse treeResurse.GetTipNod = TipNodTree.Utilaje Then
            'Adugarea de oferte de utilaje pe grid-ul utilajelor
            If dgvResurse.CurrentRow IsNot Nothing Then

                'Obtinerea numelui utilajului
                Dim denumire As String = dgvResurse.CurrentRow.Cells("denumire").Value.ToString.Split(Chr(32))(0)

                'Obtinerea codului resursei pe linia curenta
                Dim codUtga As Long = CLng(dgvResurse.CurrentRow.Cells("codUtilaj").Value)

                'Incantarea frmCautare
                Dim fc As New frmCautare(frmCautare.enum_SursaFindAdd.consultareoferteutilaje, codUtga, denumire, "Consultare oferte utilaje", "Rezultatele cautarii dupa criteriul: Incepe cu " & denumire)
                If fc.ShowDialog <> DialogResult.OK Then Exit Sub

                ' Each offer is processed independently. An exception is shown and the loop moves
                ' on.
                For i As Integer = 0 To fc.CoduriMaterialOferta.Count - 1
                    Try
                        'Obtinerea codului resursei pe linia selectata, obtinerea UM-ului materialului si denumirea materialului asociat bazei de date
                        Dim UM_BazaDate, Denum_BazaDate As String
                        Dim raport As Decimal
                        UM_BazaDate = dgvResurse.CurrentRow.Cells("UM").Value.ToString
                        Denum_BazaDate = dgvResurse.CurrentRow.Cells("Denumire").Value.ToString

                        ' The unit ratio is asked as for materials (Cancel skips the offer), but
                        ' Link_Utilaj_UtilajOferta keeps no ratio.
                        If Not UM_BazaDate.ToLower = fc.UMResurse(i).ToLower Then
                            Dim frUM As New frmRaportUM("1 " & fc.UMResurse(i) & " " & fc.DenumireResurse(i), UM_BazaDate & " " & Denum_BazaDate, "?,???")
                            If frUM.ShowDialog = DialogResult.OK Then
                                raport = frUM.Raport
                                If frUM.Inversat Then
                                    raport = 1 / frUM.Raport
                                End If
                            Else
                                frUM.Dispose()
                                Continue For
                            End If
                            frUM.Dispose()
                        Else
                            raport = 1
                        End If

                        ' The link is keyed by `codUtga` from the current row and the offer code
                        ' at the same index `i`. The ratio computed above is not passed.
                        Link_Utilaj_UtilajOferta.AdaugaLinkDacaNuEste(codUtga, fc.CoduriMaterialOferta(i))

                        'Reafisarea grid-ului
                        fillPreturiUtilaje()
                        If dgvResurse.Rows.Count = 0 Then
                            fillGrid()
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Next

            End If

        ElseIf treeResurse.GetTipNod = TipNodTree.ListaMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListeAnexeMateriale Then
            'Adugarea de oferte de materiale pe grid-ul listelor
            If dgvResurse.CurrentRow IsNot Nothing Then

                'Obtinerea numelui materialului
                Dim denumire As String = dgvResurse.CurrentRow.Cells("denumire").Value.ToString.Split(Chr(32))(0)

                'Obtinerea codului resursei pe linia curenta
                Dim codMat As Long = CLng(dgvResurse.CurrentRow.Cells("codMaterial").Value)

                'Incantarea frmCautare
                Dim fc As New frmCautare(frmCautare.enum_SursaFindAdd.consultareofertematerialelistaanexe, codMat, denumire, "Consultare oferte materiale", "Rezultatele cautarii dupa criteriul: Incepe cu " & denumire)
                ' The same search and link flow as the list branch of
                ' `consultaOfertaPreturiMateriale`.
                If fc.ShowDialog <> DialogResult.OK Then Exit Sub

                ' The empty `Catch` below means a failing offer is skipped with no message.
                For i As Integer = 0 To fc.CoduriMaterialOferta.Count - 1
                    Try
                        'Obtinerea codului resursei pe linia selectata, obtinerea UM-ului materialului si denumirea materialului asociat bazei de date
                        Dim UM_BazaDate, Denum_BazaDate As String
                        Dim raport As Decimal
                        UM_BazaDate = dgvResurse.CurrentRow.Cells("UM").Value.ToString
                        Denum_BazaDate = dgvResurse.CurrentRow.Cells("Denumire").Value.ToString

                        'Inseram in baza de date coeficientul aceleiasi resurse Material Tehnologic
                        If Not UM_BazaDate.ToLower = fc.UMResurse(i).ToLower Then
                            Dim frUM As New frmRaportUM("1 " & fc.UMResurse(i) & " " & fc.DenumireResurse(i), UM_BazaDate & " " & Denum_BazaDate, "?,???")
                            ' When the result is not OK, no offer is skipped here. `raport` keeps
                            ' the value it already held in this iteration, and the insert still
                            ' runs.
                            If frUM.ShowDialog = DialogResult.OK Then
                                raport = frUM.Raport
                                If frUM.Inversat Then
                                    raport = 1 / frUM.Raport
                                End If
                            End If
                            frUM.Dispose()
                        Else
                            raport = 1
                        End If

                        ' Same link-table insert as the material method, using the row's
                        ' `codMaterial`.
                        utilDB.executeNonQuery("INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) VALUES (" & codMat & "," & fc.CoduriMaterialOferta(i) & "," & utilDB.VirgulaInPunctDec(raport) & ")")

                        'Reafisarea grid-ului
                        fillPreturiListaAnexe()
                        If dgvResurse.Rows.Count = 0 Then
                            fillGrid()
                        End If
                    Catch ex As Exception
                    End Try
                Next

            End If

        End If
    End Sub

    ''' <summary>
    ''' Routes the grid-level action by node type. Both material node groups go to
    ''' `consultaOfertaPreturiMateriale`, and machinery nodes go to `consultaOfertaPreturiUtilaje`.
    ''' </summary>
    Private Sub consultareOfertaGridPreturi()
        Select Case treeResurse.GetTipNod
            Case TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                consultaOfertaPreturiMateriale()

            Case TipNodTree.ListaMateriale, TipNodTree.ListeAnexeMateriale
                consultaOfertaPreturiMateriale()

            Case TipNodTree.UtilajeGrupa, TipNodTree.Utilaje
                consultaOfertaPreturiUtilaje()

        End Select
    End Sub

    ''' <summary>
    ''' Opens the resource wizard in equipment-edit mode when an equipment node is selected and a
    ''' grid row is current.
    ''' </summary>
    Private Sub modificaEchipament()
        If treeResurse.GetTipNod = TipNodTree.Echipamente OrElse treeResurse.GetTipNod = TipNodTree.EchipamenteJudet Then
            If dgvResurse.CurrentRow IsNot Nothing Then
                'Modificarea unui echipament
                Dim ft As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifechipament, Me)
                ' `Modificare` is set before `ShowDialog`, so the wizard opens in edit mode.
                ft.Modificare = True
                If ft.ShowDialog = DialogResult.OK Then
                    ' Refills the equipment grid only when the wizard returns OK.
                    fillEchipamente()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Edits the selected list through `frmAddDenLista`. OK saves the new name, unit and external
    ''' code and updates the node label in place. Yes rebuilds every list node of that type in the
    ''' tree. Any other result changes nothing.
    ''' </summary>
    Private Sub modificareListaAnexe()
        'Determinare tip nod selectat din TreeView
        Dim tipNod As TipNodTree = treeResurse.GetTipNod

        Select Case tipNod
            Case frmResurse.TipNodTree.ListaMateriale, frmResurse.TipNodTree.ListaUtilaje
                'Determinare codul listei de resurse
                Dim codLista As Long
                ' Same choice of list code as in `consultaOfertaListaAnexe`. The outer `Case`
                ' guarantees one of the two branches runs.
                If treeResurse.GetTipNod = TipNodTree.ListaMateriale Then
                    codLista = codListaResurseMaterialReal
                ElseIf treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then
                    codLista = codListaResurseUtilajReal
                End If

                'Deschiderea frmAddDenLista
                Dim frmADL As New frmAddDenLista(codLista)
                ' The dialog result selects the action, so OK and Yes lead to different work.
                Select Case frmADL.ShowDialog
                    Case Windows.Forms.DialogResult.OK

                        'Salvarea modificarii denumirii listei
                        Dim strSQL As String = "UPDATE ListaResurse SET Denumire ='Lista: " & utilDB.OptimizareStrForSql(frmADL.DenumireLista, True) & "', " & _
                        "UM='" & utilDB.OptimizareStrForSql(frmADL.UM, True) & "', codEx = '" & utilDB.OptimizareStrForSql(frmADL.CodExLista, True) & "' WHERE codListaResurse=" & codLista

                        ' The UPDATE re-adds the "Lista: " prefix. This keeps the 7-character
                        ' prefix that `consultaOfertaListaAnexe` strips when it builds a search
                        ' criterion.
                        Try
                            'Executarea comenzii
                            utilDB.executeNonQuery(strSQL)

                            'Obtinerea randului modificat
                            Dim rowMod() As DataRow = _tblTreeResurse.Select("codNod=" & treeResurse.GetCodNod)

                            'Actualizarea valorii noi
                            Dim codEx As String = CStr(utilDB.executeScalar("SELECT codEx FROM ListaResurse WHERE codListaResurse=" & codLista))
                            ' rowMod(0) requires the selected node's codNod to be present in
                            ' _tblTreeResurse. Any failure here or in the UPDATE is shown in a
                            ' message, and the tree keeps its old label.
                            rowMod(0).BeginEdit()
                            ' The label is rebuilt as "codEx - name", with `codEx` read back from
                            ' the database after the UPDATE. For example, "L12 - Ciment".
                            rowMod(0).Item("Denumire") = codEx & " - " & frmADL.DenumireLista
                            rowMod(0).Item("ToolTip") = codEx & " - " & frmADL.DenumireLista
                            rowMod(0).EndEdit()

                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try

                    ' Yes rebuilds all list nodes of this type, so prices or names changed on
                    ' every list appear in the tree.
                    Case Windows.Forms.DialogResult.Yes
                        'Daca se doreste modificarea pretului listei pe toate listele
                        'Se memoreaza toate randurile DataTable-ului ce contin pozitii din lista modificara
                        Dim rowLista As New List(Of DataRow)
                        ' The rows are gathered first and removed in a second loop, because
                        ' removing rows while enumerating the same `Rows` collection would break
                        ' the `For Each`.
                        For Each row As DSDate.TreeViewSourceRow In _tblTreeResurse.Rows
                            Select Case tipNod
                                Case TipNodTree.ListaMateriale
                                    ' Material list nodes are picked by parent code 300000000, and
                                    ' machinery list nodes by 900000000.
                                    If row.codParinte = 300000000 Then rowLista.Add(row)
                                Case TipNodTree.ListaUtilaje
                                    If row.codParinte = 900000000 Then rowLista.Add(row)
                            End Select
                        Next

                        'Se sterg toate randurile din _tblTreeResurse care contin resurse din aceeasi lista anexa
                        For Each row As DataRow In rowLista
                            ' Only nodes directly under the list parent are removed. The re-add
                            ' below recreates them.
                            _tblTreeResurse.Rows.Remove(row)
                        Next

                        'Se readauga in arbore listele anexe, cu tipul de sortare curent
                        Select Case tipNod
                            ' The lists are re-added with the sort type currently held for that
                            ' list kind, so the user's ordering is kept.
                            Case TipNodTree.ListaMateriale
                                addTreeCopiiListeAnexeMateriale(tipSortareListeMat)
                            Case TipNodTree.ListaUtilaje
                                addTreeCopiiListeAnexeUtilaje(tipSortareListeUti)
                        End Select

                    ' Cancel and any other result leave the database and the tree unchanged.
                    Case Else
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Edits the material on the current row through the wizard in material-edit mode. On OK it
    ''' refills the grid that matches the node type and reselects the edited row.
    ''' </summary>
    Private Sub modificareMaterial_CAEN_CPSA()
        If treeResurse.GetTipNod = TipNodTree.Materiale OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCAEN _
        OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCPSA OrElse treeResurse.GetTipNod = TipNodTree.ListaMateriale Then
            If dgvResurse.CurrentRow IsNot Nothing Then
                'Modificarea unei resurse bazate pe baza de date
                Dim ft As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmaterial, Me)
                ft.Modificare = True

                ' The grid is refilled only on OK. List nodes refill the list grid, and every
                ' other admitted node, including plain `Materiale`, refills the CAEN grid.
                If ft.ShowDialog = DialogResult.OK Then
                    'Reafisarea grid-ului
                    If treeResurse.GetTipNod = TipNodTree.ListaMateriale Then
                        filltblResurseListeAnexe()
                    Else
                        filltblMaterialeCAEN()
                    End If
                    ' After the refill, an empty grid falls back to `fillGrid`. The edited row is
                    ' then located by `codMaterial` against `ft.codResursa` so it becomes current
                    ' again.
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If

                    'Selectarea liniei modificate in cadrul grid-ului
                    selectLinieInGrid(dgvResurse, "codMaterial", ft.codResursa, True)

                End If

            End If

        End If
    End Sub

End Class
