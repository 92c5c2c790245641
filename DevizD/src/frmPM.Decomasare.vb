' Breaks compound norms (tasks of type NC) into their components in the database, and handles the
' toolbar and context-menu events of the planning form. Decomasare reads the selected tasks and,
' for each NC task, moves its child groups and resources up into the estimate at consecutive
' positions, rewriting Link_Deviz_GrupResursa, GrupResursaParinti, Link_GrupResursa_Resursa and
' GrupResursa through the caller's command. The critical-path code works on the shared _dtTask and
' _dtLink tables. It runs a forward pass (Timp1) and then a backward pass (Timp2), and flags each
' task whose two times are equal. Option Compare Text makes every string = and Select Case in this
' file case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports PlexityHide.GTP.Gantt

Partial Public Class frmPM
    Inherits System.Windows.Forms.Form

#Region "Functii DB"

    ''' <summary>
    ''' Returns False, after telling the user, when no selected task is an NC, and True once every
    ''' selected NC has been taken apart. All SQL runs through cmm, so the caller controls the
    ''' connection and any transaction around the whole operation.
    ''' </summary>
    Private Function Decomasare(ByRef cmm As SqlClient.SqlCommand) As Boolean
        'aici tb sa aiba contextul al_propietatiPozitieClass?--raspuns: nu pt ca decomasarea o fac numai pe normele compuse

        Dim m As New dsGantt.SortareDataTable
        ' Fills m with the selected activities; the loop below walks m in the order given by
        ' getConditieSort.
        Dim coduri As String = getCoduriActivitatiSelectate(m, True)

        Dim listaNCdeDesfacut As New List(Of String)()
        'stergere normelor compuse
        Dim sirCoduri As String = String.Empty
        For Each dr As dsGantt.SortareRow In m.Select("", getConditieSort(m))
            Dim codTask As String = dr.codTask
            Dim drTaskSelectat As dsGantt.TaskRow = _dtTask.FindBycodTask(codTask)
            ' Only compound norms are taken apart. Because of Option Compare Text, a Tip of "nc"
            ' also matches.
            If drTaskSelectat.Tip = "NC" Then 'desfacem numai normele compuse e.g. deviz  local
                listaNCdeDesfacut.Add(codTask)
                sirCoduri &= getContinutNormeCompuse(codTask, m, cmm)
            End If
        Next

        ' The column discovery and the per-NC rewrites only run when at least one NC was selected.
        If listaNCdeDesfacut.Count > 0 Then
            stergeVirgulaInitiala(sirCoduri)

            'determinat coloane din Link_Deviz_GrupResursa

            Dim cmd As String = "   SELECT column_name " & vbCrLf &
                "   FROM Information_schema.columns " & vbCrLf &
                "   WHERE lower(table_name) ='link_deviz_grupresursa'"
            Dim dtColoaneLink_Lc_GrupRes As New DataTable
            utilDB.FillDataTable(cmd, dtColoaneLink_Lc_GrupRes, cmm)
            Dim selLink_Lc_GrupRes As String = ""
            For Each dr As DataRow In dtColoaneLink_Lc_GrupRes.Select()
                Dim denColLink_Lc_GrupRes As String = dr.Item(0).ToString.ToLower
                ' These five columns are left out of the copied column list. codGrupResursa,
                ' Cantitate and Poz_SF are written explicitly in the INSERTs below, and
                ' FormulaCantitateNC and PastreazaPozitia are not copied at all.
                If denColLink_Lc_GrupRes = "Poz_SF".ToLower Then
                ElseIf denColLink_Lc_GrupRes = "FormulaCantitateNC".ToLower Then
                ElseIf denColLink_Lc_GrupRes = "PastreazaPozitia".ToLower Then
                ElseIf denColLink_Lc_GrupRes = "codGrupResursa".ToLower Then
                ElseIf denColLink_Lc_GrupRes = "Cantitate".ToLower Then
                Else
                    ' Each kept column is prefixed with ", ", so the list reads ", a, b, c" before
                    ' Substring(2) removes the leading separator.
                    selLink_Lc_GrupRes &= ", " & dr.Item(0).ToString
                End If
            Next
            selLink_Lc_GrupRes = selLink_Lc_GrupRes.Substring(2)

            ' Each NC is handled on its own: its components are read, the NC link is removed,
            ' later positions are shifted, each component is lifted to top level, and the NC group
            ' row is deleted last.
            For Each codTask As String In listaNCdeDesfacut
                Dim drTaskSelectat As dsGantt.TaskRow = _dtTask.FindBycodTask(codTask)
                Dim codDeviz As Long = drTaskSelectat.codDeviz
                Dim codNC As Long = drTaskSelectat.codGrupResursa
                Dim poz As Long = drTaskSelectat.Pozitie

                Dim cantNC As Long = getLongValue(utilDB.executeScalar("SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codDeviz = " & codDeviz & " AND codGrupResursa = " & codNC & " AND PozitieInDeviz = " & poz))
                'citire componentele NC

                cmd = "   SELECT 'A' AS Tip, PozitieInDeviz, codGrupResursa AS cod, PozitieInParinte as PozitieInNC, Cantitate AS CantitateINNC" & vbCrLf &
                    "   FROM GrupResursaParinti" & vbCrLf &
                    "   WHERE codDeviz=" & codDeviz & vbCrLf &
                    "       AND codParinte=" & codNC & vbCrLf &
                    "       AND PozitieInDeviz=" & poz & vbCrLf &
                    "UNION ALL" & vbCrLf &
                    "   SELECT 'R' AS Tip, PozitieInDeviz, codResursa AS cod, PozitieInArticol as PozitieInNC, Cantitate AS CantitateINNC" & vbCrLf &
                    "   FROM Link_GrupResursa_Resursa" & vbCrLf &
                    "   WHERE codDeviz=" & codDeviz & vbCrLf &
                    "       AND codGrupResursa=" & codNC & vbCrLf &
                    "       AND PozitieInDeviz=" & poz
                Dim tbCompNC As New DataTable
                utilDB.FillDataTable(cmd, tbCompNC, cmm)
                cmd = "SELECT     Cantitate" & vbCrLf &
                    "FROM         Link_Deviz_GrupResursa" & vbCrLf &
                    "WHERE     (codDeviz = " & codDeviz & ") AND (codGrupResursa = " & codNC & ") AND (PozitieInDeviz = " & poz & ")"
                ' The NC's quantity in the estimate. Each component's quantity inside the NC is
                ' multiplied by it, so the lifted rows keep the same totals.
                Dim cantNCinNOMnou As Decimal = getDecimalValue(utilDB.executeScalar(cmd, cmm))

                cmd = "   DELETE FROM Link_Deviz_GrupResursa" & vbCrLf &
                    "   WHERE codDeviz=" & codDeviz & vbCrLf &
                    "       AND codGrupResursa=" & codNC & vbCrLf &
                    "       AND PozitieInDeviz=" & poz
                utilDB.executeNonQuery(cmd, cmm)

                ' The NC at position poz is replaced by N components, so every later row moves
                ' down by N - 1. For example, with poz 5 and 3 components, position 6 becomes 8.
                ' The comparison is strictly greater than poz, so the NC and its components, which
                ' still sit at poz, are not moved.
                cmd = "UPDATE    GrupResursa" & vbCrLf &
                    "SET              PozitieInDeviz = PozitieInDeviz + " & (tbCompNC.Select.Length - 1) & vbCrLf &
                    "WHERE     (codDeviz = " & codDeviz & ") AND (PozitieInDeviz > " & poz & ")"
                utilDB.executeNonQuery(cmd, cmm)
                Dim cntPozitie As Long = tbCompNC.Select.Length
                ' Rows are taken in reverse NC order and cntPozitie counts down from N, so the
                ' first row lands at poz + N - 1 and the last at poz. With poz 5 and 3 components,
                ' NC positions 3, 2 and 1 go to 7, 6 and 5.
                For Each dr As DataRow In tbCompNC.Select("", "PozitieInNC DESC, cod DESC")
                    cntPozitie -= 1
                    Dim pozNou As Long = poz + cntPozitie
                    Select Case dr.Item("Tip").ToString
                        ' A child group keeps its own code. Its NC link is copied into
                        ' Link_Deviz_GrupResursa with the scaled quantity, the NC link is then
                        ' deleted, and its GrupResursa row is moved from poz to its new position
                        ' at Nivel 1.
                        Case "A"
                            'INSERT INTO Link_Deviz_GrupResursa
                            cmd = "   INSERT INTO Link_Deviz_GrupResursa" & vbCrLf &
                                "       (" & vbCrLf &
                                "             codGrupResursa" & vbCrLf &
                                "           , Cantitate" & vbCrLf &
                                "           , " & selLink_Lc_GrupRes & vbCrLf &
                                "           , Poz_SF)" & vbCrLf &
                                "   SELECT " & vbCrLf &
                                "             codGrupResursa" & vbCrLf &
                                "           , Cantitate*" & utilDB.VirgulaInPunctDec(cantNCinNOMnou) & vbCrLf &
                                "           , " & selLink_Lc_GrupRes & vbCrLf &
                                "           , '' AS Poz_SF" & vbCrLf &
                                "   FROM GrupResursaParinti" & vbCrLf &
                                "   WHERE codDeviz=" & codDeviz & " " & vbCrLf &
                                "       AND PozitieInDeviz = " & dr("pozitieInDeviz").ToString & vbCrLf &
                                "       AND codGrupresursa = " & dr("cod").ToString & vbCrLf &
                                "       AND codParinte=" & codNC & vbCrLf &
                                "       AND PozitieInParinte=" & dr("PozitieInNC").ToString
                            Dim iReturn As Integer = utilDB.executeNonQuery(cmd, cmm)

                            cmd = "   DELETE FROM GrupResursaParinti" & vbCrLf &
                                "   WHERE codDeviz=" & codDeviz & " " & vbCrLf &
                                "       AND PozitieInDeviz = " & dr("pozitieInDeviz").ToString & vbCrLf &
                                "       AND codGrupresursa = " & dr("cod").ToString & vbCrLf &
                                "       AND codParinte=" & codNC & vbCrLf &
                                "       AND PozitieInParinte=" & dr("PozitieInNC").ToString
                            iReturn = utilDB.executeNonQuery(cmd, cmm)
                            cmd = "   UPDATE GrupResursa " & vbCrLf &
                                "   SET " & vbCrLf &
                                "         PozitieInDeviz = " & pozNou & vbCrLf &
                                "       , Nivel = 1" & vbCrLf &
                                "   WHERE codDeviz = " & codDeviz & vbCrLf &
                                "       AND PozitieInDeviz = " & poz & vbCrLf &
                                "       AND codGrupresursa = " & dr("cod").ToString
                            iReturn = utilDB.executeNonQuery(cmd, cmm)

                        ' A bare resource has no group of its own. A group is created for it and
                        ' the resource is attached, and that group is then linked into the
                        ' estimate like a child group.
                        Case "R"
                            Dim codGrResCreatFictiv As Long = DevizD.clsAddInDeviz.CreareGrupResursaDinResursa(cmm, 0, codDeviz, getLongValue(dr("cod")), getLongValue(dr("pozitieInDeviz")), 1, "D")

                            utilEdDev.AtasareResursaLaGrupResursa(cmm, 0, codDeviz, codGrResCreatFictiv, getLongValue(dr("pozitieInDeviz")), getLongValue(dr("cod")), 1, 1D, "R", "", 0)

                            ' Explicitat and Expandat are forced to false for the new group. The
                            ' Replace only matches a name that follows ", ", so the first column
                            ' of the list is copied unchanged.
                            cmd = "   INSERT INTO Link_Deviz_GrupResursa" & vbCrLf &
                                "       (" & vbCrLf &
                                "             codGrupResursa" & vbCrLf &
                                "           , Cantitate" & vbCrLf &
                                "           , " & selLink_Lc_GrupRes & vbCrLf &
                                "           , Poz_SF)" & vbCrLf &
                                "   SELECT " & vbCrLf &
                                "             " & codGrResCreatFictiv & vbCrLf &
                                "           , Cantitate*" & utilDB.VirgulaInPunctDec(cantNCinNOMnou) & vbCrLf &
                                "           , " & selLink_Lc_GrupRes.Replace(", Explicitat", ", CAST(0 AS BIT) AS Explicitat").Replace(", Expandat", ", CAST(0 AS BIT) AS Expandat") & vbCrLf &
                                "           , '' AS Poz_SF" & vbCrLf &
                                "   FROM Link_GrupResursa_Resursa" & vbCrLf &
                                "   WHERE codDeviz=" & codDeviz & " " & vbCrLf &
                                "       AND PozitieInDeviz = " & dr("pozitieInDeviz").ToString & vbCrLf &
                                "       AND codGrupresursa = " & codGrResCreatFictiv & vbCrLf &
                                "       AND codResursa=" & dr("cod").ToString & vbCrLf &
                                "       AND PozitieInArticol=" & dr("PozitieInNC").ToString
                            Dim iReturn As Integer = utilDB.executeNonQuery(cmd, cmm)

                            cmd = "   DELETE FROM Link_GrupResursa_Resursa" & vbCrLf &
                                "   WHERE codDeviz=" & codDeviz & " " & vbCrLf &
                                "       AND PozitieInDeviz = " & dr("pozitieInDeviz").ToString & vbCrLf &
                                "       AND codGrupresursa = " & codGrResCreatFictiv & vbCrLf &
                                "       AND codResursa=" & dr("cod").ToString & vbCrLf &
                                "       AND PozitieInArticol=" & dr("PozitieInNC").ToString
                            iReturn = utilDB.executeNonQuery(cmd, cmm)

                            cmd = "   UPDATE GrupResursa " & vbCrLf &
                                "   SET " & vbCrLf &
                                "         PozitieInDeviz = " & pozNou & vbCrLf &
                                "       , Nivel = 1" & vbCrLf &
                                "   WHERE codDeviz = " & codDeviz & vbCrLf &
                                "       AND PozitieInDeviz = " & poz & vbCrLf &
                                "       AND codGrupresursa = " & codGrResCreatFictiv
                            iReturn = utilDB.executeNonQuery(cmd, cmm)

                    End Select
                Next

                ' Only now is the NC's own group row removed, after all its components have been
                ' moved off position poz.
                cmd = "   DELETE FROM GrupResursa " & vbCrLf &
                    "   WHERE codDeviz = " & codDeviz & vbCrLf &
                    "       AND PozitieInDeviz = " & poz & vbCrLf &
                    "       AND codGrupresursa = " & codNC

                Dim iReturnGR As Integer = utilDB.executeNonQuery(cmd, cmm)
            Next
            Return True

        Else
            ' Shown when the selection held no NC: the user must select at least one compound-norm
            ' activity to ungroup.
            MessageBox.Show("Selectati cel putin o activitate de tip norma compusa pentru a putea degrupa", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
    End Function


#End Region

#Region "Initializare variabile Form"
    ''' <summary>
    ''' Row heights are only recalculated while the bottom panel of the splitter is shown.
    ''' </summary>
    Private Sub setareInaltimeLiniiGridIfVisible()
        If SplitContainer1.Panel2Collapsed = False Then
            setareInaltimeLiniiGrid()
        End If
    End Sub
#End Region

#Region "Click-uri pe meniuri"
#Region "Calcul Invers - direct"
    ''' <summary>
    ''' The menu items only set TinContDS; the direct calculation clears it and the inverse
    ''' calculation sets it.
    ''' </summary>
    Private Sub tsmiCalculDirect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCalculDirect.Click
        TinContDS = False
    End Sub

    Private Sub tsmiCalculInvers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCalculInvers.Click
        TinContDS = True
    End Sub
#End Region
    ''' <summary>
    ''' The properties dialog edits _pr. Only on OK are its values imported and the special days
    ''' reloaded, and saving is then enabled so the change can be stored.
    ''' </summary>
    Private Sub tsbtnProprietatiProiect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnProprietatiProiect.Click
        Dim frm As New frmProprietatiProiect(_pr)
        Dim dr As DialogResult = frm.ShowDialog
        If dr = Windows.Forms.DialogResult.OK Then
            _pr.Import(frm.Pr)
            ' The command gets a new connection of its own and is not tied to any transaction.
            Dim cmm As New SqlClient.SqlCommand
            cmm.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            _pr.fillZileSpeciale(cmm)

            SalvareEnabled = True
        End If
    End Sub

    Private Sub DeschidereBP(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsbtnBP.Click, tsmiBazaPret.Click
        ' Opens the list form for the clone investment as a child of the same MDI parent as this
        ' form.
        Dim frm As frmLista_2012 = frmLista_2012.getInstanceInvestitiePM(_codInvestitieClona, True, Me)
        frm.MdiParent = Me.MdiParent
        frm.BringToFront()
        frm.Show()
    End Sub

    ''' <summary>
    ''' Toggles the Gantt panel, then keeps the toolbar check marks and row heights in step with the
    ''' panels that are visible.
    ''' </summary>
    Private Sub tsbtnDiagramaGantt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnDiagramaGantt.Click
        SplitContainer1.Panel1Collapsed = Not SplitContainer1.Panel1Collapsed
        setCheckedButoanePanouri()
        setareInaltimeLiniiGridIfVisible()
    End Sub
    Private Sub tsbtnRaportIncarcare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnRaportIncarcare.Click
        SplitContainer1.Panel2Collapsed = Not SplitContainer1.Panel2Collapsed
        setCheckedButoanePanouri()
        setareInaltimeLiniiGridIfVisible()
    End Sub

    ''' <summary>
    ''' Each button shows as checked exactly when its panel is visible.
    ''' </summary>
    Private Sub setCheckedButoanePanouri()
        tsbtnDiagramaGantt.Checked = Not SplitContainer1.Panel1Collapsed
        tsbtnRaportIncarcare.Checked = Not SplitContainer1.Panel2Collapsed
    End Sub

    Private Sub tsbtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnRefresh.Click
        Me.Fill()
    End Sub

    Private Sub tsbtnSalvare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnSalvare.Click
        Salvare(True, False)
    End Sub

    Private Sub tsbtnSalvareCa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnSalvareCa.Click
        ' The root task is the one whose codParinte equals -50000000. Select(...)(0) requires such
        ' a row to exist.
        Dim dr As dsGantt.TaskRow = _dtTask.Select(_dtTask.codParinteColumn.ColumnName & " = '" & 50000000 * -1 & "'")(0)
        Dim frm As New frmSalvareCa(dr.codStructura, dr.SimbolBD, dr.DenumireBD)
        If frm.ShowDialog = DialogResult.OK Then
            Dim codStrDest As Long = frm.getCodStructura
            Dim simbol As String = frm.getSimbol
            Dim denumire As String = frm.getDenumire
            ' Nothing is copied unless the dialog returned a structure code above zero.
            If codStrDest > 0 Then
                Dim cmm As New SqlClient.SqlCommand
                cmm.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                Dim codInvCreata As Long
                Dim blnSalvareEnabled As Boolean = False
                ' The copy and both Structura updates run in one transaction. The new investment
                ' is renamed and placed under the destination, and the clone investment is moved
                ' there too.
                Try
                    cmm.Connection.Open()
                    cmm.Transaction = cmm.Connection.BeginTransaction
                    Dim drStrDest As dsGantt.TaskRow = CopierePM.getDrStructuraDestinatie(codStrDest, cmm)
                    codInvCreata = CopierePM.Copiaza(dr, drStrDest, CopierePM.enum_contextCopiere.SalvareInvestitieCa, cmm)
                    Dim cmd As String = "UPDATE Structura SET codParinte = " & codStrDest & ", Simbol = '" & utilDB.OptimizareStrForSql(simbol, True) & "', Denumire = '" & utilDB.OptimizareStrForSql(denumire, True) & "' WHERE codStructura = " & codInvCreata
                    utilDB.executeNonQuery(cmd, cmm)
                    utilDB.executeNonQuery("UPDATE Structura SET codParinte = " & codStrDest & " WHERE codStructura = " & _codInvestitieClona, cmm)
                    cmm.Transaction.Commit()
                    blnSalvareEnabled = True
                Finally
                    ' Rollback runs on every path. After a successful Commit it fails and the
                    ' error is swallowed; if a step failed, it undoes the work. Exceptions from
                    ' the steps are not caught, so the code after the block does not run.
                    Try : cmm.Transaction.Rollback() : Catch : End Try
                    Try : cmm.Connection.Close() : Catch : End Try
                End Try
                ' Only after a committed copy does the form save, switch its source to the new
                ' investment and its collection to the destination, and rebuild itself through
                ' Setup.
                If blnSalvareEnabled Then
                    Salvare(False, True)
                    _codInvestitieSursa = codInvCreata
                    _codColectie = codStrDest
                    Setup()
                End If
            End If
        End If
    End Sub

    Private Sub tsbtnInchidere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnInchidere.Click
        Me.Close()
    End Sub

    Private Sub tsbtnDiverseAlteFunctii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDiverseAlteFunctii.Click
        SelectareActivitatiAnteriorSelectate()
    End Sub

#Region "cmsPM"
    ''' <summary>
    ''' Paste is enabled only when the clipboard holds an item, and the parent of the first copied
    ''' task and the task under the grid cursor both exist and have the same Tip. Even then,
    ''' _EnablePaste decides the final state.
    ''' </summary>
    Private Sub cmsPM_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsPM.Opening
        Dim clpbrd As Garneto.ClipboardValues.ClipboardComponents
        clpbrd = Garneto.ClipboardValues.ClipboardComponents.getClipboard
        Dim codtask As String = getCodTaskGrid()
        If clpbrd.items.Count > 0 Then
            Dim drClip As dsGantt.TaskRow = clpbrd.items(0).ObiectCopiat 'tragem numai 1 linie
            Dim drTaskParteEgalaCliple As dsGantt.TaskRow = _dtTask.FindBycodTask(drClip.codParinte) 'tot parintele egal
            Dim drTaskParteEgalaGrid As dsGantt.TaskRow = _dtTask.FindBycodTask(codtask)
            If drTaskParteEgalaCliple IsNot Nothing AndAlso drTaskParteEgalaGrid IsNot Nothing AndAlso drTaskParteEgalaCliple.Tip = drTaskParteEgalaGrid.Tip Then 'se permite paste doar in obiectul par
                tsmiPaste.Enabled = _EnablePaste
            Else
                tsmiPaste.Enabled = False
            End If
        Else
            tsmiPaste.Enabled = False
        End If
    End Sub

    Private Sub tsmiEditare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditare.Click
        EditareActivitateSelectata(getCodTaskGrid)
    End Sub

    Private Sub tsmiDrumCritic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDrumCritic.CheckedChanged
        afisareDrumCritic(tsmiDrumCritic.Checked)
    End Sub

    ''' <summary>
    ''' Either computes or clears the critical flags, then redraws the Gantt so the change appears.
    ''' </summary>
    Private Sub afisareDrumCritic(ByVal afisare As Boolean)
        If afisare Then
            CalculDC()
        Else
            StergeDC()
        End If
        Me.gantt1.Refresh()
    End Sub

    ''' <summary>
    ''' Only leaf tasks (tasks without children) take part. For example, with links A(3
    ''' days)-&gt;B(2) and C(1)-&gt;B, the forward pass gives A=3, C=1, B=5 and a total of 5. The
    ''' backward pass gives B=5 and A=C=3. A and B are critical; C is not (1 is not 3).
    ''' </summary>
    Private Sub CalculDC()
        Dim dr As dsGantt.TaskRow
        Dim lstTask As New List(Of dsGantt.TaskRow)
        Dim timpMare As Decimal = Decimal.Zero
        Dim drTask As dsGantt.TaskRow
        Dim drTaskSon() As dsGantt.TaskRow
        For Each drTask In _dtTask.Select
            drTaskSon = _dtTask.Select(_dtTask.codParinteColumn.ColumnName & " = " & drTask.codTask.ToString)
            If drTaskSon.Length = 0 Then 'omitem tasks parinti
                lstTask.Add(drTask)
            End If
        Next
        ' Both times are reset first: Timp1 keeps maximums and Timp2 keeps minimums across calls,
        ' so values from an earlier run would skew them.
        For Each dr In lstTask
            dr.timp1 = 0
            dr.timp2 = 0
        Next
        ' Start tasks are those that are never a successor. The forward pass from each one returns
        ' its longest path, and the largest of these becomes the project length.
        For Each dr In lstTask
            If _dtLink.Select(_dtLink.codSuccesorColumn.ColumnName & " = '" & dr.codTask & "'").Length = 0 Then
                Dim timpTask As Decimal = Timp1(dr, Decimal.Zero)
                If timpTask > timpMare Then
                    timpMare = timpTask
                End If
            End If
        Next
        ' End tasks are never a predecessor. The backward pass starts from each of them with the
        ' project length.
        For Each dr In lstTask
            If _dtLink.Select(_dtLink.codPredecesorColumn.ColumnName & " = '" & dr.codTask & "'").Length = 0 Then
                Timp2(dr, timpMare)
            End If
        Next
        For Each dr In lstTask
            ' A task is critical when its earliest and latest finish are equal, meaning it has no
            ' slack.
            If dr.timp1 = dr.timp2 Then
                dr.critica = True
            Else
                dr.critica = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns the longest chain of durations that starts at dr, including dr itself. Along the
    ''' way, it raises each task's timp1 to the largest earliest finish (ant plus its duration)
    ''' reached along any path. There is no visited set, so the links must form no cycle, and a task
    ''' is walked again for each path that reaches it.
    ''' </summary>
    Private Function Timp1(ByVal dr As dsGantt.TaskRow, ByVal ant As Decimal) As Decimal
        Dim t As Decimal
        Dim tMax As Decimal = dr.DurataZile
        Dim s As Decimal
        For Each drLink As dsGantt.LinkRow In _dtLink.Select(_dtLink.codPredecesorColumn.ColumnName & " = '" & dr.codTask & "'")
            ' linkuriurmator
            Dim drTask As dsGantt.TaskRow = _dtTask.FindBycodTask(drLink.codSuccesor)
            s = Timp1(drTask, ant + dr.DurataZile)
            If tMax < dr.DurataZile + s Then
                tMax = dr.DurataZile + s
            End If
        Next
        ' Keeps the maximum because the same task can be reached through several predecessors; the
        ' longest path into it decides its earliest finish.
        If dr.timp1 < ant + dr.DurataZile Then
            dr.timp1 = ant + dr.DurataZile
        End If
        t = tMax
        Return t
    End Function
    ''' <summary>
    ''' Walks predecessors from dr, setting each task's timp2 to its latest allowed finish. A
    ''' successor finishing at ant leaves its predecessor ant minus the successor's duration.
    ''' </summary>
    Private Sub Timp2(ByVal dr As dsGantt.TaskRow, ByVal ant As Decimal)
        ' Keeps the smallest value. Zero counts as not yet set, so a real latest finish of 0 is
        ' replaced by any later visit.
        If dr.timp2 > ant Or dr.timp2 = Decimal.Zero Then
            dr.timp2 = ant
        End If
        For Each drLink As dsGantt.LinkRow In _dtLink.Select(_dtLink.codSuccesorColumn.ColumnName & " = '" & dr.codTask & "'")
            'linkuriurmator
            Dim drTask As dsGantt.TaskRow = _dtTask.FindBycodTask(drLink.codPredecesor)
            Timp2(drTask, ant - dr.DurataZile)
        Next
    End Sub
    ''' <summary>
    ''' Clears the flag on every task, not only on the leaves that CalculDC marks.
    ''' </summary>
    Private Sub StergeDC()
        Dim dr As dsGantt.TaskRow
        For Each dr In _dtTask.Select
            dr.critica = False
        Next
    End Sub
#End Region

#Region "cmsAntetPM"
    ''' <summary>
    ''' On the first opening, neither display item is checked yet. The item matching
    ''' ProiectPM.elementeAfisare is checked and the column menus are built. Later openings skip
    ''' this because one item stays checked.
    ''' </summary>
    Private Sub cmsAntetPM_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsAntetPM.Opening
        If tsmiDenumire.Checked = False AndAlso tsmiSimbolSiDenumire.Checked = False Then
            Select Case ProiectPM.elementeAfisare
                Case ProiectPM.enum_elementeAfisare.Denumire
                    tsmiDenumire.Checked = True
                Case ProiectPM.enum_elementeAfisare.SimbolDenumire
                    tsmiSimbolSiDenumire.Checked = True
                ' Any display mode other than the two known ones is reported as an unexpected
                ' value, and no item gets checked.
                Case Else : MessageBox.Show("Valoare neprevazuta: " & ProiectPM.elementeAfisare.ToString, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            InitializareMeniuriDupaColoane()
        End If
    End Sub

    ''' <summary>
    ''' Clicking an item does not close the menu, so several options can be changed in one opening.
    ''' </summary>
    Private Sub cmsAntetPM_Closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsAntetPM.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The clicked item becomes the only checked one. The display mode is chosen by comparing the
    ''' sender's name, and the task names are then refreshed to match.
    ''' </summary>
    Private Sub tsmiAntetPmItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    tsmiSimbolSiDenumire.Click _
    , tsmiDenumire.Click
        manevreazaClic(sender)
        Select Case CType(sender, ToolStripMenuItem).Name
            Case tsmiSimbolSiDenumire.Name
                ProiectPM.elementeAfisare = ProiectPM.enum_elementeAfisare.SimbolDenumire
            Case tsmiDenumire.Name
                ProiectPM.elementeAfisare = ProiectPM.enum_elementeAfisare.Denumire
        End Select
        actualizareDenumire()
    End Sub
#End Region

#Region "in tsbtnDiverseAlteFunctii("
    ''' <summary>
    ''' Gives radio-button behaviour: every menu item in the sender's own strip is unchecked and
    ''' only the sender is checked. Any sender that is not a menu item raises an exception.
    ''' </summary>
    Private Sub manevreazaClic(ByVal sender As Object)
        If TypeOf sender Is ToolStripMenuItem Then
            Dim toolstr As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
            For Each it As ToolStripItem In toolstr.GetCurrentParent().Items
                If TypeOf it Is ToolStripMenuItem Then
                    CType(it, ToolStripMenuItem).Checked = False
                End If
            Next
            toolstr.Checked = True
        Else
            Throw New Exception("Tip necunoscut: " & sender.GetType.ToString)
        End If
    End Sub
#End Region


#End Region
#Region " Citire Resurse"
#Region "Normare"
#End Region
#End Region

End Class
