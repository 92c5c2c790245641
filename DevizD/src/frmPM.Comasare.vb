' Merges a set of Gantt activities from one estimate (deviz) into a single new composite norm
' ("NC") group resource, rewriting database rows through the shared SqlCommand. Comasare first
' checks that the selected activities belong to one deviz and finds their lowest position. It then
' expands selected composite norms into their children via getContinutNormeCompuse, which adds
' rows to the shared dtSortare table. Each non-NC row of dtSortare is detached from its old links
' and precedences, moved under the new group and attached as a numbered sub-norm. The original NCs
' are then deleted and later positions are shifted down to close the gap.
Option Compare Text

Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmPM
    Inherits System.Windows.Forms.Form


#Region "Comasare"

    ''' <summary>
    ''' coduriActivitati is a comma-separated list placed verbatim inside DataTable.Select IN
    ''' filters, so its items must already be valid filter literals. Returns Nothing without
    ''' touching the database when the activities span several devize; otherwise it returns the key
    ''' of the new group. Every statement runs on cmm, so any transaction it carries covers the
    ''' whole merge.
    ''' </summary>
    Private Function Comasare(ByVal simbolNou As String, ByVal denumireNoua As String, ByVal umNou As String, ByVal cantitateNou As Decimal, ByVal coduriActivitati As String, ByVal dtSortare As dsGantt.SortareDataTable, ByRef cmm As SqlClient.SqlCommand) As GrupResursa
        ' Long.MinValue marks that no activity has been seen yet; it stays so if the list matches
        ' no task.
        Dim codDeviz As Long = Long.MinValue
        Dim codGrupResursaNou As Long
        Dim minPozitieInDeviz As Long = Long.MaxValue

        For Each rowTask As dsGantt.TaskRow In _dtTask.Select(_dtTask.codTaskColumn.ColumnName & " IN (" & coduriActivitati & ")")
            Dim codDeviz2 As Long = rowTask.codDeviz
            Dim PozitieInDeviz2 As Long = rowTask.Pozitie

            ' The first matched task fixes the deviz, and every later one must match it.
            If codDeviz = Long.MinValue Then
                codDeviz = codDeviz2
            Else
                If codDeviz <> codDeviz2 Then
                    MessageBox.Show("Se pot comasa doar activitati din cadrul aceluiasi deviz!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
            End If

            ' The new group goes at the earliest position among the selected activities, e.g.
            ' positions 7, 4, 9 give 4.
            minPozitieInDeviz = Math.Min(PozitieInDeviz2, minPozitieInDeviz)
        Next

        Dim lstActivitatiPrimaNorma As New List(Of String)
        ' Only selected activities of type 'NC' are expanded; their codes are kept so the move
        ' loop skips them and they are deleted afterwards.
        For Each row As dsGantt.TaskRow In _dtTask.Select(_dtTask.codTaskColumn.ColumnName & " IN (" & coduriActivitati & ") AND " & _dtTask.TipColumn.ColumnName & " = 'NC'")
            lstActivitatiPrimaNorma.Add(row.codTask)

            coduriActivitati &= getContinutNormeCompuse(row.codTask, dtSortare, cmm)
        Next

        ' The new NC is created before any child is moved, because children are attached to
        ' codGrupResursaNou and the parent-link delete below keeps rows already pointing at it.
        codGrupResursaNou = clsAddInDeviz.adaugareGrupResursaNou(cmm, 0, codDeviz, minPozitieInDeviz, "NC", denumireNoua, simbolNou, umNou, cantitateNou, True)

        Dim nrSubNorme As Long = 1
        Dim strCodTask As String
        ' Rows are read in the order given by getConditieSort, so nrSubNorme numbers the sub-norms
        ' in that order, starting at 1.
        For Each rowSortare As dsGantt.SortareRow In dtSortare.Select("", getConditieSort(dtSortare))
            strCodTask = rowSortare.codTask
            If lstActivitatiPrimaNorma.Contains(strCodTask.Trim) = False Then
                ' Quantity per unit of the new norm is the item's own link quantity plus its old
                ' parent quantity times the parent's link quantity, divided by cantitateNou. Nulls
                ' count as 0, e.g. link null, parent 2, NC link 3 and cantitateNou 4 give (0 +
                ' 2*3)/4 = 1.5. The formulas of the three sources are concatenated. This is read
                ' before the deletes below, which remove the rows it reads.
                Dim sqlCant As String = "SELECT     (ISNULL(LDGR_Art.Cantitate, 0) + ISNULL(GRP.Cantitate, 0) * ISNULL(LDGR_NC.Cantitate, 0)) / " & _
                                               utilDB.VirgulaInPunctDec(cantitateNou) & " AS Cantitate, ISNULL(LDGR_Art.FormulaCantitateNC, '') " & vbCrLf & _
                                               "                      + ISNULL(GRP.FormulaCantitateNC, '') + ISNULL(LDGR_NC.FormulaCantitateNC, '') AS FormulaCantitateNC" & vbCrLf & _
                                               "FROM         Link_Deviz_GrupResursa AS LDGR_NC RIGHT OUTER JOIN" & vbCrLf & _
                                               "                      GrupResursaParinti AS GRP ON LDGR_NC.codDeviz = GRP.codDeviz AND LDGR_NC.codGrupResursa = GRP.codParinte AND " & vbCrLf & _
                                               "                      LDGR_NC.PozitieInDeviz = GRP.PozitieInDeviz RIGHT OUTER JOIN" & vbCrLf & _
                                               "                      GrupResursa AS GR ON GRP.codDeviz = GR.codDeviz AND GRP.codDeviz = GR.codDeviz AND GRP.PozitieInDeviz = GR.PozitieInDeviz AND " & vbCrLf & _
                                               "                      GRP.PozitieInDeviz = GR.PozitieInDeviz AND GRP.codGrupResursa = GR.codGrupResursa LEFT OUTER JOIN" & vbCrLf & _
                                               "                      Link_Deviz_GrupResursa AS LDGR_Art ON GR.codDeviz = LDGR_Art.codDeviz AND GR.PozitieInDeviz = LDGR_Art.PozitieInDeviz AND " & vbCrLf & _
                                               "                      GR.codGrupResursa = LDGR_Art.codGrupResursa" & vbCrLf & _
                                               "WHERE     (GR.codDeviz = " & rowSortare.codDeviz & ") AND (GR.codGrupResursa = " & rowSortare.codGrupResursa & ") AND (GR.PozitieInDeviz = " & rowSortare.PozitieInDeviz & ")"

                Dim dt As New DataTable
                utilDB.FillDataTable(sqlCant, dt, cmm)

                ' Removes the item's direct link to the deviz and every parent link except one to
                ' the new group, leaving the new NC as its only parent.
                Dim sqlStergLinkGrupurileDinDeviz As String = "DELETE FROM Link_Deviz_GrupResursa" & vbCrLf & _
                                                              "WHERE     (codDeviz = " & rowSortare.codDeviz & ") AND (codGrupResursa = " & rowSortare.codGrupResursa & ") AND (PozitieInDeviz = " & rowSortare.PozitieInDeviz & ")" & vbCrLf & vbCrLf & _
                                                              "DELETE FROM GrupResursaParinti" & vbCrLf & _
                                                              "WHERE     (codParinte <> " & codGrupResursaNou & ") AND (codDeviz = " & rowSortare.codDeviz & ") AND (codGrupResursa = " & rowSortare.codGrupResursa & ") AND (PozitieInDeviz = " & rowSortare.PozitieInDeviz & ")"
                utilDB.executeNonQuery(sqlStergLinkGrupurileDinDeviz, cmm)

                ' Drops precedences where the item is predecessor or successor; AND binds tighter
                ' than OR, so the two bracketed groups are alternatives.
                Dim sqlPrecedente As String = "DELETE FROM PrecedentaGrupResursa" & vbCrLf & _
                                              "WHERE     (codDevizPredecesor = " & rowSortare.codDeviz & ") AND (codGrupResursaPredecesor = " & rowSortare.codGrupResursa & ") AND (PozitieInDevizPredecesor = " & rowSortare.PozitieInDeviz & ") OR" & vbCrLf & _
                                              "                      (codDevizSuccesor = " & rowSortare.codDeviz & ") AND (codGrupResursaSuccesor = " & rowSortare.codGrupResursa & ") AND (PozitieInDevizSuccesor = " & rowSortare.PozitieInDeviz & ")"
                utilDB.executeNonQuery(sqlPrecedente, cmm)

                'schimbam codGrupResursa initial cu codGrupResursaNou
                Dim codGrResNou As Long = rowSortare.codGrupResursa

                Dim sqlNivelInitial As String = "   SELECT Nivel " & vbCrLf & _
                                                "   FROM GrupResursa " & vbCrLf & _
                                                "   WHERE codDeviz=" & rowSortare.codDeviz & " " & vbCrLf & _
                                                "       AND PozitieInDeviz = " & rowSortare.PozitieInDeviz & vbCrLf & _
                                                "       AND codGrupresursa = " & rowSortare.codGrupResursa
                Dim NivelInitial As Long = Optim.getLongValue(utilDB.executeScalar(sqlNivelInitial, cmm))

                ' Counts rows already using the item's code at the target position, where deviz,
                ' code and position together identify a group.
                Dim sqlSelect As String = "SELECT     COUNT(*) AS Expr1" & vbCrLf & _
                                          "FROM         GrupResursa" & vbCrLf & _
                                          "WHERE     (codDeviz = " & rowSortare.codDeviz & ") AND (codGrupResursa = " & codGrResNou & ") AND (PozitieInDeviz = " & minPozitieInDeviz & ")"
                Dim nrInregistrariNivelNou As Long = Optim.getLongValue(utilDB.executeScalar(sqlSelect, cmm))
                If nrInregistrariNivelNou > 0 Then ' este cazul in care a mai fost o operatie de comasare si s-a luat codGrupResursaNou ca norma compusa principala. In acest caz se trece in cazul acesta pentru a schimba codGrupResursa in cadrul aceleasi activitati
                    codGrResNou = New clsGetCod("GrupResursa", "codGrupResursa", cmm).getCod
                End If

                ' Nivel - (NivelInitial - 2) puts the moved row at level 2, e.g. NivelInitial 5
                ' gives 5 - 3 = 2; its position becomes minPozitieInDeviz.
                Dim sql As String = "UPDATE    GrupResursa" & vbCrLf & _
                                    "SET              codGrupResursa = " & codGrResNou & ", Nivel = Nivel-(" & NivelInitial - 2 & "), PozitieInDeviz = " & minPozitieInDeviz & vbCrLf & _
                                    "WHERE     (codDeviz = " & rowSortare.codDeviz & ") AND (codGrupResursa = " & rowSortare.codGrupResursa & ") AND (PozitieInDeviz = " & rowSortare.PozitieInDeviz & ")"
                utilDB.executeNonQuery(sql, cmm)

                ' The quantity query must have returned a row for the moved item; only the first
                ' row is used.
                Dim dr As DataRow = dt.Rows(0)
                ' Attaches the item under the new group at sub-norm index nrSubNorme, with the
                ' per-unit quantity and the merged formula.
                utilEdDev.AtasareGrupResursalaParinti(cmm, 0, codDeviz, codGrResNou, codGrupResursaNou, minPozitieInDeviz, nrSubNorme, _
                                                      dr.Item("Cantitate"), Optim.getStringValue(dr.Item("FormulaCantitateNC")))

                nrSubNorme += 1
            End If
        Next

        ' The selected NCs, now without their children, are removed from the deviz using the
        ' deviz, position and group code still held in _dtTask.
        For Each piCodActivitatePrimaNorma As String In lstActivitatiPrimaNorma
            Dim rowTask As dsGantt.TaskRow = _dtTask.FindBycodTask(piCodActivitatePrimaNorma)
            utilEdDev.StergereGrupResursaDinDeviz(cmm, 0, rowTask.codDeviz, rowTask.Pozitie, rowTask.codGrupResursa)
        Next

        ' Skipped when no task matched, so positions stay untouched.
        If codDeviz <> Long.MinValue Then
            ' The Long.MinValue default signals that no group follows the merged one.
            Dim minNextPozitie As Long = Optim.getLongValue(utilDB.executeScalar("SELECT MIN(PozitieInDeviz) FROM GrupResursa WHERE codDeviz = " & codDeviz & " AND PozitieInDeviz > " & minPozitieInDeviz, cmm), Long.MinValue)
            If minNextPozitie <> Long.MinValue Then
                ' This shift makes the next position minPozitieInDeviz + 1, e.g. min 4 and next 8
                ' give 3, so 8 becomes 5 and later positions move by the same amount, keeping
                ' their gaps.
                Dim diffPozitieActiviateDeDeplasat As Long = minNextPozitie - minPozitieInDeviz - 1
                Dim sql As String = "UPDATE    GrupResursa" & vbCrLf & _
                                    "SET              PozitieInDeviz = PozitieInDeviz - " & diffPozitieActiviateDeDeplasat & vbCrLf & _
                                    "WHERE     (codDeviz = " & codDeviz & ") AND (PozitieInDeviz > " & minPozitieInDeviz & ")"
                utilDB.executeNonQuery(sql, cmm)
            End If
        End If

        Return New GrupResursa(codDeviz, codGrupResursaNou, minPozitieInDeviz)
    End Function

    ''' <summary>
    ''' Lists the direct children of a composite norm activity, adds each to dtSortare and returns
    ''' their task codes as ", code1, code2", so the result can be appended to an existing IN list.
    ''' Returns an empty string when the NC has no children.
    ''' </summary>
    Private Function getContinutNormeCompuse(ByVal codActivitateNC As String, ByRef dtSortare As dsGantt.SortareDataTable, ByVal cmm As SqlClient.SqlCommand) As String
        Dim result As String = String.Empty

        ' The activity must exist in _dtTask; its deviz, group code and position identify the NC
        ' group in the database.
        Dim rowTaskNc As dsGantt.TaskRow = _dtTask.FindBycodTask(codActivitateNC)
        Dim codDeviz As Long = rowTaskNc.codDeviz
        Dim codGrupResursa As Long = rowTaskNc.codGrupResursa
        Dim pozitieInDeviz As Long = rowTaskNc.Pozitie

        'incarcam toate articolele continute ale NC
        Dim sql As String = "SELECT     GrupResursaParinti.codGrupResursa, GrupResursaParinti.PozitieInParinte AS " & dtSortare.PozitieInNCColumn.ColumnName & _
                            vbCrLf & "FROM         GrupResursaParinti INNER JOIN" & vbCrLf & _
                                               "                      GrupResursa ON GrupResursaParinti.codDeviz = GrupResursa.codDeviz AND GrupResursaParinti.codDeviz = GrupResursa.codDeviz AND " & vbCrLf & _
                                               "                      GrupResursaParinti.PozitieInDeviz = GrupResursa.PozitieInDeviz AND GrupResursaParinti.PozitieInDeviz = GrupResursa.PozitieInDeviz AND " & vbCrLf & _
                                               "                      GrupResursaParinti.codGrupResursa = GrupResursa.codGrupResursa" & vbCrLf & _
                            "WHERE     (GrupResursaParinti.codDeviz = " & codDeviz & ") AND (GrupResursaParinti.codParinte = " & codGrupResursa & ") AND " & _
                            "(GrupResursaParinti.PozitieInDeviz = " & pozitieInDeviz & ")" & vbCrLf & _
                            "ORDER BY GrupResursaParinti.PozitieInParinte"
        Dim dt As New DataTable
        utilDB.FillDataTable(sql, dt, cmm)

        For Each dr As DataRow In dt.Select()
            Dim codGrupResursaParinteNC As Long = Optim.getLongValue(dr(0))
            ' Child task codes take the form deviz-group-position, using the NC's position, since
            ' the query only selects children at the NC's PozitieInDeviz.
            Dim prefixCodTask As String = codDeviz & "-" & codGrupResursaParinteNC & "-" & pozitieInDeviz
            result &= ", " & prefixCodTask
            ' PozitieInNC is filled from PozitieInParinte and keeps the child's order inside the
            ' NC; dtSortare is shared with Comasare, which iterates it after all expansions.
            dtSortare.AddSortareRow(0, 0, pozitieInDeviz, dr(dtSortare.PozitieInNCColumn.ColumnName), prefixCodTask, codDeviz, codGrupResursaParinteNC, pozitieInDeviz)
        Next

        Return result
    End Function

#End Region

End Class
