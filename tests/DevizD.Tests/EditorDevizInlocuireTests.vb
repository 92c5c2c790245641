Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.CommonControlsSharp

Partial Public Class EditorDevizTests

    ''' <summary>
    ''' An estimate with three materials, 5, 2 and 3 of them: its second line's "Inlocuire" (context
    ''' menu) left by the dialog's Cancel changes nothing, with no message; replaced by a material found
    ''' in the dialog and double-clicked, the new material stands at that place with its quantity and
    ''' the old line is gone, and Save and reopen show the same.
    ''' </summary>
    <Fact>
    Public Sub Devizul_OLinieInlocuitaCuUnMaterialAles_IaLoculSiCantitateaEi()
        Dim denumiri As String() = {"Beton test", "Mortar test", "Vata test", "Lut test"}
        For i As Integer = 0 To 3
            adaugaMaterialInCatalog(900061 + i, "MAT06" & (1 + i), denumiri(i), 1D)
        Next
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim grid As DataGridView = Nothing
                For i As Integer = 0 To 2
                    grid = adaugaMaterial(editor, denumiri(i), mesaje, i + 1)
                Next
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        For i As Integer = 0 To 2
                            grid.CurrentCell = grid.Rows(i).Cells("dgvCD_col_cntDB")
                            grid.Rows(i).Cells("dgvCD_col_cntDB").Value = New Decimal() {5D, 2D, 3D}(i)
                        Next
                    End Sub))
                Dim inainte As String = liniiSiTotal(editor)
                Assert.Empty(inlocuitaALouaLinie(editor, Nothing))
                Assert.Equal(inainte, liniiSiTotal(editor))
                Assert.Empty(inlocuitaALouaLinie(editor, denumiri(3)))
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() calculeaza(editor)))
                Dim dupa As String = liniiSiTotal(editor)
                Assert.True(dupa = "1:MAT061:5 / 2:MAT064:2 / 3:MAT063:3 = 10.00", dupa & " | " & String.Join(" | ", mesaje))
                Assert.Equal(dupa, liniiSiTotal(salvatSiRedeschis(editor, coduri(2), mesaje)))
            End Sub)
    End Sub

    ''' <summary>
    ''' The editor's second line selected and its context menu's "Inlocuire" clicked; in the dialog
    ''' that opens, the material searched for by its name and double-clicked; a dialog still open (or
    ''' with no name) left by its Cancel, confirmed. The messages shown.
    ''' </summary>
    Private Shared Function inlocuitaALouaLinie(ByVal editor As frmDeviz, ByVal denumire As String) As List(Of String)
        Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
        Dim tratat As Boolean = False
        Dim raspunsuri As New Dictionary(Of Type, Action(Of Form))
        raspunsuri(GetType(MessageBoxCheckReference)) = Sub(f) f.DialogResult = DialogResult.Yes
        raspunsuri(GetType(frmAddArtNew)) =
            Sub(alege)
                If tratat Then Return
                tratat = True
                ' After the timer's turn, as the user's clicks come, so that the messages they show are answered.
                alege.BeginInvoke(New MethodInvoker(Sub() aleasaSauRenuntata(alege, denumire)))
            End Sub
        Return FereastraPrincipalaTests.cuDialoguri(
            Sub()
                grid.CurrentCell = grid.Rows(1).Cells("dgvCD_col_cntDB")
                grid.ClearSelection()
                grid.Rows(1).Selected = True
                CType(membru(editor, "cmnInlocuire"), ToolStripMenuItem).PerformClick()
            End Sub, raspunsuri)
    End Function

    ''' <summary>In the dialog, as the user: the material (or the kind given) searched for by its name and double-clicked.</summary>
    Friend Shared Sub aleasaSauRenuntata(ByVal alege As Form, ByVal denumire As String, Optional ByVal tip As String = "rdbMaterial")
        Try
            RapoarteContracteTests.incarcata(alege)
            If denumire Is Nothing Then Return
            alesInAlegere(CType(alege, frmAddArtNew), tip, denumire)
        Finally
            ' A dialog that the pick left open is left by its Cancel, as the user leaves it.
            If alege.DialogResult = DialogResult.None Then CType(membru(alege, "btnCancel"), Button).PerformClick()
        End Try
    End Sub

End Class
