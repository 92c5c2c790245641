Imports System.Reflection
Imports GarneTo.ConstructPM
Imports GarneTo.PMDatasets

''' <summary>
''' The budget report's data: frmPrincipal lists the shown activities of save 99 in Buget, as a
''' tree from the top level down, each with its resource totals by type. The menu command takes
''' the project from the active frmActivitati, whose Jet connection Mono cannot create, so the
''' listing is called here on the project's dataset directly.
''' </summary>
Public Class BugetTests

    <Fact>
    Public Sub BugetulListeazaActivitatileInArboreCuTotaluriPeTipuri()
        Dim ds As pmDataSet = Proiect.Nou()
        ' The resources, with their prices and types (1 material, 2 labour, 3 machinery)...
        ds.Resursa.AddResursaRow(11, 99, 1001, "Beton", 5, 1, "mc")
        ds.Resursa.AddResursaRow(12, 99, 1002, "Dulgher", 20, 2, "ora")
        ds.Resursa.AddResursaRow(13, 99, 1003, "Caramida", 2, 1, "buc")
        ds.Resursa.AddResursaRow(14, 99, 1004, "Macara", 50, 3, "ora")
        ' ...and their quantities on the activities: Fundatii 10 of concrete and 8 hours of
        ' carpentry, Zidarie 100 bricks, Finisaje 2 hours of crane.
        ds.Atasata.AddAtasataRow(2, 11, 10, 99)
        ds.Atasata.AddAtasataRow(2, 12, 8, 99)
        ds.Atasata.AddAtasataRow(3, 13, 100, 99)
        ds.Atasata.AddAtasataRow(4, 14, 2, 99)
        ' The parents of the listed rows, as the report command collects them.
        Dim parinti As New ArrayList From {0, 1}

        Dim principal As frmPrincipal = ActivitatiHost.Principal()
        GetType(frmPrincipal).GetMethod("AdaugaRowBugetActivitati", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(principal, New Object() {0L, ds, parinti})

        Dim randuri As DataRow() = ds.Buget.Select()
        Assert.Equal(New Integer() {1, 2, 3, 4}, randuri.Select(Function(r) CInt(r("IDActivitate"))).ToArray())
        Assert.Equal(New String() {"B", "R", "R", "R"}, randuri.Select(Function(r) CStr(r("TipFont"))).ToArray())
        Assert.Equal(50D, CDec(randuri(1)("TotalMateriale")))
        Assert.Equal(160D, CDec(randuri(1)("TotalManopera")))
        Assert.Equal(210D, CDec(randuri(1)("Total")))
        Assert.Equal(200D, CDec(randuri(2)("TotalMateriale")))
        Assert.Equal(100D, CDec(randuri(3)("TotalUtilaje")))
        Assert.Equal(1, CInt(randuri(2)("codObiect")))

        Assert.IsType(Of Buget)(New GenerareRapoarte(ds).GenerareRaportBuget())
    End Sub

End Class
