Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD

''' <summary>The estimate editor's edit history (tsmiIstoricEditariDeviz) and its return to a save.</summary>
Partial Public Class EditorDevizTests

    ''' <summary>The editor's first line given this quantity in its cell, then saved, closed and opened again.</summary>
    Private Shared Function cuCantitateaSalvat(ByVal ed As frmDeviz, ByVal codDeviz As Long, ByVal cantitate As Decimal, ByVal mesaje As List(Of String)) As frmDeviz
        Dim grid As DataGridView = CType(membru(ed, "dgvCorpDeviz"), DataGridView)
        grid.CurrentCell = grid.Rows(0).Cells("dgvCD_col_cntDB")
        grid.Rows(0).Cells("dgvCD_col_cntDB").Value = cantitate
        Return salvatSiRedeschis(ed, codDeviz, mesaje)
    End Function

    ''' <summary>The quantities of the estimate's lines as the editor holds them.</summary>
    Private Shared Function cantitati(ByVal ed As frmDeviz) As String
        Return String.Join(" / ", CType(membru(ed, "_dtCorpDeviz"), DataTable).Select("Tip=0", "Poz_0").Select(Function(r) CDec(r("cntDB")).ToString("0.##")))
    End Function

    ''' <summary>
    ''' A line added and saved, then saved with 6 and with 8, each in an editing session of its own: the
    ''' history lists the last two (the first one it leaves out), the earlier chosen shows its 6, and
    ''' Revenire, answered Yes, brings the 6 back into the editor, which saves it.
    ''' </summary>
    <Fact>
    Public Sub IstoriculEditarilor_RevenireLaSalvareaAnterioara_AduceInEditorLiniileEi()
        adaugaMaterialInCatalog(900010, "MAT010", "Nisip istoric", 4D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                adaugaMaterial(editor, "Nisip istoric", mesaje)
                Dim ed As frmDeviz = salvatSiRedeschis(editor, coduri(2), mesaje)
                ed = cuCantitateaSalvat(ed, coduri(2), 6D, mesaje)
                ed = cuCantitateaSalvat(ed, coduri(2), 8D, mesaje)
                Assert.Equal("8", cantitati(ed))
                ' The history as the editor's menu opens it: the earlier save chosen, Revenire, Yes.
                Dim salvari As String = Nothing
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmIstoricEditariDevize),
                     Sub(f)
                         Dim trv As TreeView = CType(membru(f, "trvSalvari"), TreeView)
                         If trv.Nodes.Count = 0 Then Return
                         trv.SelectedNode = trv.Nodes(0)
                         salvari = trv.Nodes.Count & ": " & String.Join(" / ", CType(membru(f, "DataGridView1"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CDec(r.Cells("dgcol_Cantitate").Value).ToString("0.##")))
                         CType(membru(f, "RevenireLaAceastaSalvareToolStripMenuItem"), ToolStripMenuItem).PerformClick()
                     End Sub},
                    {GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic),
                     Sub(f)
                         mesaje.Add(f.Text)
                         f.DialogResult = DialogResult.Yes
                     End Sub}}
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(ed, "tsmiIstoricEditariDeviz"), ToolStripMenuItem).PerformClick(), raspunsuri))
                Assert.Equal("2: 6", salvari)
                Assert.True(cantitati(ed) = "6", cantitati(ed) & " | " & String.Join(" | ", mesaje))
                Assert.Equal("6", cantitati(salvatSiRedeschis(ed, coduri(2), mesaje)))
            End Sub)
    End Sub

    ''' <summary>
    ''' With the earlier save selected, a right click on the later one and Stergere: the later save is
    ''' deleted and the earlier one stays.
    ''' </summary>
    <Fact>
    Public Sub IstoriculEditarilor_StergereDupaClicDreaptaPeAltaSalvare_StergeSalvareaDeSubMouse()
        adaugaMaterialInCatalog(900013, "MAT013", "Nisip sters", 4D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                adaugaMaterial(editor, "Nisip sters", mesaje)
                Dim ed As frmDeviz = salvatSiRedeschis(editor, coduri(2), mesaje)
                ed = cuCantitateaSalvat(ed, coduri(2), 6D, mesaje)
                ed = cuCantitateaSalvat(ed, coduri(2), 8D, mesaje)
                Dim salvari As Long() = Nothing
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmIstoricEditariDevize),
                     Sub(f)
                         Dim trv As TreeView = CType(membru(f, "trvSalvari"), TreeView)
                         If trv.Nodes.Count < 2 Then Return
                         salvari = trv.Nodes.Cast(Of TreeNode).Select(Function(n) CLng(CType(n.Tag, DataRow)("codDevizEditare"))).ToArray
                         trv.SelectedNode = trv.Nodes(0)
                         asteapta(200)
                         Dim nod As TreeNode = trv.Nodes(1)
                         GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic) _
                             .Invoke(trv, New Object() {New MouseEventArgs(MouseButtons.Right, 1, nod.Bounds.X + 2, nod.Bounds.Y + nod.Bounds.Height \ 2, 0)})
                         CType(membru(f, "tsmiStergereAceastaSalvare"), ToolStripMenuItem).PerformClick()
                         f.Close()
                     End Sub}}
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(ed, "tsmiIstoricEditariDeviz"), ToolStripMenuItem).PerformClick(), raspunsuri))
                Dim ramase As String = String.Join(" / ", salvari.Select(Function(c) _db.Valoare("SELECT COUNT(*) FROM Deviz WHERE codDeviz=" & c).ToString))
                Assert.True(ramase = "1 / 0", ramase & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

End Class
