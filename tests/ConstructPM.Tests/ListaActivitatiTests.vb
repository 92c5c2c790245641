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

    <Fact>
    Public Sub SalvareaReferintei_ProiectFaraActivitati_AdaugaReferintaSelectata()
        ' A new project has no activities yet; frmActivitati saves a reference of it this way.
        Dim ds As New pmDataSet
        GarneTo.PMClase.DBUtils.SalveazaReferintaDS(ds, "Initial")
        Assert.Equal(1, ds.Salvari.Count)
        Dim s As pmDataSet.SalvariRow = ds.Salvari(0)
        Assert.Equal(1, CInt(s.idSalvare))
        Assert.True(s.selectata)
    End Sub

End Class
