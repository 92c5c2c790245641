Imports GarneTo.ConstructPM
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets

''' <summary>
''' The resource list report: it totals, per resource of the chosen type, the quantities attached
''' to the activities the Gantt shows (afisata) into ListaResurse.
''' </summary>
Public Class GenerareRapoarteTests

    <Fact>
    Public Sub ListaResurse_CandFiltrulNuArataNicioActivitate_EGoala()
        Dim ds As pmDataSet = Proiect.Nou()
        ds.Resursa.AddResursaRow(11, 99, 1001, "Beton", 5, 1, "mc")
        ds.Atasata.AddAtasataRow(2, 11, 10, 99)
        ' A filter that matches no activity hides them all.
        For Each r As pmDataSet.ActivitateRow In ds.Activitate
            r.afisata = False
        Next

        Dim raport As Object = New GenerareRapoarte(ds).GenerareRaportListaResurse(TipResursa.Material, "denumire = 'Acoperis'")

        Assert.NotNull(raport)
        Assert.Empty(ds.ListaResurse)
    End Sub

End Class
