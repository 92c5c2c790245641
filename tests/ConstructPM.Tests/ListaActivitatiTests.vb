Imports GarneTo.ConstructPM
Imports GarneTo.PMDatasets

''' <summary>
''' The activity list (frmListaActivitati) over the project's dataset: its context menu deletes the
''' current activity from the working save.
''' </summary>
Public Class ListaActivitatiTests

    <Fact>
    Public Sub Stergerea_UneiActivitatiCeNuPrecedeAlta_OScoateDinProiect()
        Dim ds As pmDataSet = Proiect.Nou()
        Using frm As New frmListaActivitati(ds), ferestre As New FerestreModale()
            frm.Show()
            Dim grila As DataGridView = CType(frm.Controls.Find("DataGridView1", True)(0), DataGridView)
            ' Finisaje (4) precedes no activity.
            grila.CurrentCell = grila.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("dtcDenumire").Value) = "Finisaje").Cells("dtcDenumire")
            grila.ContextMenuStrip.Items("ctmSterg").PerformClick()
            Assert.Empty(ferestre.Mesaje)
        End Using
        Assert.Empty(ds.Activitate.Select("idActivitate = 4"))
        Assert.Equal(3, ds.Activitate.Select("idSalvare = 99").Length)
    End Sub

End Class
