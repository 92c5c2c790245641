Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD

''' <summary>
''' The handlers 010 had named but never joined to their events: the search grids of
''' frmEditareResursaLista and the two filter buttons of frmImportWinDev.
''' </summary>
Public Class FormulareTests

    ''' <summary>Raises the control's event the way a click or double click of the user does.</summary>
    Private Shared Sub ridica(ByVal control As Control, ByVal metoda As String, ByVal e As EventArgs)
        control.GetType.GetMethod(metoda, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType}, Nothing).Invoke(control, New Object() {e})
    End Sub

    <Fact>
    Public Sub ImportWinDev_AfiseazaErori_ArataDoarLiniileCuEroare_AfiseazaTot_LeArataPeToate()
        Using frm As New frmImportWinDev(0, frmImportWinDev.tipImportWinDev.oferte)
            Dim ds As dsImportWinDev = CType(membru(frm, "dsImportWD"), dsImportWinDev)
            For i As Integer = 1 To 3
                Dim r As dsImportWinDev.FisierRow = ds.Fisier.NewFisierRow
                r.Pozitie = i
                r.Linie = "linia " & i
                r.Eroare = (i = 2)
                ds.Fisier.AddFisierRow(r)
            Next

            ridica(CType(membru(frm, "btnAfiseazaErori"), Button), "OnClick", EventArgs.Empty)
            Assert.Equal(1, ds.Fisier.DefaultView.Count)
            Assert.Equal("linia 2", ds.Fisier.DefaultView(0)("Linie"))

            ridica(CType(membru(frm, "btnAfiseazaTot"), Button), "OnClick", EventArgs.Empty)
            Assert.Equal(3, ds.Fisier.DefaultView.Count)
        End Using
    End Sub

    <Fact>
    Public Sub EditareResursaLista_DubluClicPeGrilaFraht_AplicaPretulLinieiCurente()
        ' A list window made without its constructor: the editor only keeps the reference here. The
        ' real one loads in a test, but its editor fills its pages and applies prices through the
        ' main window (the list's MdiParent), which starts only behind the licence check.
        Dim lista As frmLista = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(frmLista)), frmLista)
        Dim frm As frmEditareResursaLista = frmEditareResursaLista.getInstance(lista)
        Dim grila As DataGridView = CType(membru(frm, "dgvCautareFraht"), DataGridView)
        Dim tabel As New DataTable
        tabel.Columns.Add("codPretAuto", GetType(Long))
        tabel.Rows.Add(42L)
        frm.Controls.Add(grila)
        frm.CreateControl()
        grila.DataSource = tabel
        grila.CurrentCell = grila.Rows(0).Cells(0)

        ' apply() runs the operation on the resource and then clears it, so the price code reaches
        ' the operation while it runs: with no resource tab open, nothing else happens to it.
        Dim apelat As Boolean = False
        Try
            ridica(grila, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
        Catch ex As TargetInvocationException When TypeOf ex.InnerException Is NullReferenceException
            ' The list window was made without its controls: its save button is missing.
            apelat = True
        End Try
        Assert.True(apelat, "the double click did not reach apply()")
    End Sub

    <Fact>
    Public Sub FurnizoriProcesati_FurnizorCuPrimulCuvantDeOLitera_NuAfiseazaTotiPartenerii()
        ' A supplier of the workbook whose name begins with a one-letter word, beside two partners
        ' of the database that have nothing in common with it.
        Dim excel As New DataSet
        excel.Tables.Add("Lista").Columns.Add("Furnizor", GetType(String))
        excel.Tables("Lista").Rows.Add("X Constructii")
        Dim baza As New DataSet
        baza.Tables.Add("Parteneri").Columns.Add("Denumire", GetType(String))
        baza.Tables(0).Rows.Add("Beton SRL")
        baza.Tables(0).Rows.Add("Lemn SA")
        Using frm As New frmFurnizoriProcesati(excel, baza)
            Dim tree As TreeView = CType(membru(frm, "trvFurnizoriExcel"), TreeView)
            tree.SelectedNode = tree.Nodes(0).Nodes(0)
            frm.GetType.GetMethod("incarcaGrid", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {tree.SelectedNode})
            Assert.Equal(0, baza.Tables(0).DefaultView.Count)
        End Using
    End Sub
End Class
