' Lets the user attach resources to, and remove resources from, either the single activity in act
' or every activity whose key is in lsAct, keeping the dtgResurse grid in step. Attaching goes
' through the frmListaResurse dialog, whose parallel selection lists are read by the same index to
' create each resource, fill its fields and save the activity, after which the grid is updated and
' the team figures recomputed. Removing takes the grid's current row position and deletes the
' resource at that same position from each affected activity. When act is Nothing the code works
' on lsAct instead.
Imports GarneTo.PMClase
Imports GarneTo.Utilitare
Imports GarneTo.PMDatasets
Partial Public Class frmModificaActivitate
    Inherits System.Windows.Forms.Form

    Private Sub AtasezResursaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAtasez.Click
        ' One dialog instance is reused for every repeat, so its selections and the cbOpen box
        ' keep their state between showings; it is disposed only after the loop.
        Dim frmLR As New frmListaResurse(ds, act, True)
        Dim i As Integer = 0
        ' Forces the first pass of the loop, so the dialog is shown at least once even though
        ' cbOpen starts unchecked.
        Dim dialogBoxViewedByUser As Boolean = True
        ' Keeps reopening the dialog after each OK while cbOpen is checked; any result other than
        ' OK leaves the loop.
        While dialogBoxViewedByUser OrElse frmLR.cbOpen.Checked
            i = 0
            dialogBoxViewedByUser = False
            If frmLR.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The selection lists are parallel. For example, entry 2 of IDuriSelectate pairs
                ' with entry 2 of CantitatiSelectate, DenumiriSelectate, TipuriSelectate,
                ' PreturiSelectate, UMSelectate and CoduriSelectate.
                For i = 0 To frmLR.IDuriSelectate.Count - 1 Step 1
                    ' An error on one selected resource shows its message and moves on to the next
                    ' selected resource.
                    Try
                        If act IsNot Nothing Then
                            act.Resurse.Ataseaza(CType(frmLR.IDuriSelectate.Item(i), Long), _
                                                 CType(frmLR.CantitatiSelectate.Item(i), Decimal))
                            ' After attaching, the new resource is fetched again by its ID through
                            ' the True overload so that its remaining fields can be filled from
                            ' the dialog.
                            act.Resurse(CType(frmLR.IDuriSelectate.Item(i), Long), True).Denumire = frmLR.DenumiriSelectate.Item(i).ToString()
                            act.Resurse(CType(frmLR.IDuriSelectate.Item(i), Long), True).TipResursa = frmLR.TipuriSelectate.Item(i)
                            act.Resurse(CType(frmLR.IDuriSelectate.Item(i), Long), True).Pret = CType(frmLR.PreturiSelectate.Item(i), Decimal)
                            act.Resurse(CType(frmLR.IDuriSelectate.Item(i), Long), True).UM = frmLR.UMSelectate.Item(i).ToString()
                            act.Resurse(CType(frmLR.IDuriSelectate.Item(i), Long), True).CodRes = CType(frmLR.CoduriSelectate.Item(i), Long)
                            ' The activity is saved only after all fields of the new resource are
                            ' set.
                            act.Salvare(False)
                            Dim tip As String = String.Empty
                            ' Turns the enum into the label shown in the grid's type column; a
                            ' type not listed here leaves the label empty.
                            If frmLR.TipuriSelectate.Item(i) = TipResursa.Material Then
                                tip = "material"
                            ElseIf frmLR.TipuriSelectate.Item(i) = TipResursa.Manopera Then
                                tip = "manopera"
                            ElseIf frmLR.TipuriSelectate.Item(i) = TipResursa.Utilaj Then
                                tip = "utilaj"
                            ElseIf frmLR.TipuriSelectate.Item(i) = TipResursa.Transport Then
                                tip = "transport"
                            ElseIf frmLR.TipuriSelectate.Item(i) = TipResursa.echipament Then
                                tip = "echipament"
                            End If
                            ' An unbound grid gets a hand-built row. A bound grid is detached and
                            ' then rebound to act.Resurse so that it re-reads the collection,
                            ' including the new item.
                            If dtgResurse.DataSource Is Nothing Then
                                dtgResurse.Rows.Add(frmLR.CoduriSelectate(i), frmLR.DenumiriSelectate(i), tip, _
                                                    CType(frmLR.CantitatiSelectate(i), Decimal), frmLR.PreturiSelectate(i), _
                                                    frmLR.UMSelectate(i))
                            Else
                                dtgResurse.DataSource = Nothing
                                dtgResurse.DataSource = act.Resurse
                            End If
                            Me.RecalculezEchipa()
                        Else
                            ' Each listed activity is loaded, given the resource and saved on its
                            ' own. The inner Try lets the remaining activities proceed if one of
                            ' them fails.
                            For idx As Integer = 0 To lsAct.Count - 1 Step 1
                                Try
                                    Dim myact As Activitate = Activitate.GetActivitate(lsAct.Item(idx), True, _
                                                                                         ds.Activitate, True, True, 99)
                                    myact.Resurse.Ataseaza(CType(frmLR.IDuriSelectate(i), Long), CType(frmLR.CantitatiSelectate(i), Decimal))
                                    myact.Resurse(CType(frmLR.IDuriSelectate(i), Long), True).Denumire = frmLR.DenumiriSelectate(i)
                                    myact.Resurse(CType(frmLR.IDuriSelectate(i), Long), True).TipResursa = frmLR.TipuriSelectate(i)
                                    myact.Resurse(CType(frmLR.IDuriSelectate(i), Long), True).Pret = frmLR.PreturiSelectate(i)
                                    myact.Resurse(CType(frmLR.IDuriSelectate(i), Long), True).UM = frmLR.UMSelectate(i)
                                    myact.Resurse(CType(frmLR.IDuriSelectate(i), Long), True).CodRes = CType(frmLR.CoduriSelectate(i), Long)
                                    myact.Salvare(False)
                                Catch ex As Exception
                                    Windows.Forms.MessageBox.Show(ex.Message)
                                End Try
                            Next
                            Dim tip As String = String.Empty
                            If frmLR.TipuriSelectate.Item(i) = TipResursa.Material Then
                                tip = "material"
                            ElseIf frmLR.TipuriSelectate.Item(i) = TipResursa.Manopera Then
                                tip = "manopera"
                            ElseIf frmLR.TipuriSelectate.Item(i) = TipResursa.Utilaj Then
                                tip = "utilaj"
                            ElseIf frmLR.TipuriSelectate.Item(i) = TipResursa.Transport Then
                                tip = "transport"
                            ElseIf frmLR.TipuriSelectate.Item(i) = TipResursa.echipament Then
                                tip = "echipament"
                            End If
                            ' The grid gets one row per selected resource, not one row per
                            ' activity, because the grid shows the resources shared by all listed
                            ' activities.
                            dtgResurse.Rows.Add(frmLR.CoduriSelectate(i), frmLR.DenumiriSelectate(i), tip, _
                                                frmLR.CantitatiSelectate(i), frmLR.PreturiSelectate(i), _
                                                frmLR.UMSelectate(i))
                            Me.RecalculezEchipaMultiplu()
                        End If
                    Catch ex As Exception
                        Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                Next
            Else
                Exit While
            End If
        End While
        frmLR.Dispose()
    End Sub

    ''' <summary>
    ''' Uses the grid's current row index as a position in each activity's Resurse collection, so it
    ''' relies on the grid rows and each collection being in the same order.
    ''' </summary>
    Private Sub StergeResursa()
        If dtgResurse.CurrentRow IsNot Nothing Then
            Dim current As Integer = dtgResurse.CurrentRow.Index
            If current = -1 Then Exit Sub
            If act IsNot Nothing Then
                ' The position is first converted to the resource's ID, because Remove takes an
                ' ID.
                Dim IDResursa As Long = CType(act.Resurse(current).IDResursa, Long)
                act.Resurse.Remove(IDResursa)
            Else
                Dim i As Integer = 0
                ' Every listed activity is loaded, loses the resource at the same position and is
                ' saved.
                For i = 0 To lsAct.Count - 1 Step 1
                    Dim myact As Activitate = Activitate.GetActivitate(lsAct.Item(i), True, _
                                                                         ds.Activitate, True, True, 99)
                    Dim IDResursa As Long = CType(myact.Resurse(current).IDResursa, Long)
                    myact.Resurse.Remove(IDResursa)
                    myact.Salvare(False)
                Next
            End If
            ' Same grid refresh rule as when attaching: remove the row by hand when the grid is
            ' unbound, otherwise rebind it to act.Resurse.
            If dtgResurse.DataSource Is Nothing Then
                dtgResurse.Rows.RemoveAt(current)
            Else
                dtgResurse.DataSource = Nothing
                dtgResurse.DataSource = act.Resurse
            End If
        End If
    End Sub

    Private Sub StergResursaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSterg.Click
        StergeResursa()
    End Sub


End Class
