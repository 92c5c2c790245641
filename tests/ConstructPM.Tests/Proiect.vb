Imports GarneTo.PMDatasets

''' <summary>
''' A project in memory, as frmActivitati's Fill leaves pmDataSet after reading the project file
''' (the file itself is Jet, read through OleDb): working save 99, Monday to Friday, 8 hours a day.
''' Activity 1 "Structura" holds 2 "Fundatii" (3 days) and 3 "Zidarie" (2 days, after 2);
''' activity 4 "Finisaje" (4 days) stands alone.
''' </summary>
Friend Class Proiect

    ' A Monday.
    Public Shared ReadOnly Luni As New Date(2025, 6, 2)

    Public Shared Function Nou() As pmDataSet
        Dim ds As New pmDataSet
        Dim p As pmDataSet.ProiectRow = ds.Proiect.NewProiectRow
        p.denumireProiect = "Scoala"
        p.dataInceput = Luni
        p.dataSfarsit = Luni.AddDays(14)
        p.zileLucratoare = "1-8-2-8-3-8-4-8-5-8"
        p.tinContDIDS = "DI"
        p.numarOreStandard = 8
        p.beneficiar = "Primaria"
        p.contractant = "Constructii SA"
        ds.Proiect.AddProiectRow(p)
        ds.WBS.AddWBSRow(1, "Numeric")
        ds.WBS.AddWBSRow(2, "numeric")
        Activitate(ds, 1, 0, 1, "1", "Structura", Luni, Luni.AddDays(7), 5)
        Activitate(ds, 2, 1, 1, "1.1", "Fundatii", Luni, Luni.AddDays(3), 3)
        Activitate(ds, 3, 1, 2, "1.2", "Zidarie", Luni.AddDays(3), Luni.AddDays(7), 2)
        Activitate(ds, 4, 0, 2, "2", "Finisaje", Luni, Luni.AddDays(4), 4)
        ds.Precedenta.AddPrecedentaRow(3, 2, 1, 0, 99, "Fundatii")
        ds.AcceptChanges()
        Return ds
    End Function

    Private Shared Sub Activitate(ByVal ds As pmDataSet, ByVal id As Integer, ByVal codObiect As Integer, ByVal index As Integer, ByVal simbol As String,
                                  ByVal denumire As String, ByVal di As Date, ByVal dsf As Date, ByVal zile As Integer)
        Dim r As pmDataSet.ActivitateRow = ds.Activitate.NewActivitateRow
        r.idActivitate = id
        r.idSalvare = 99
        r.codObiect = codObiect
        r.indexInParent = index
        r.simbolActivitate = simbol
        r.codWindoc = id
        r.denumire = denumire
        r.dataInceput = di
        r.dataSfarsit = dsf
        r.durata = zile
        r.durataOre = zile * 8
        r.nrOreMan = zile * 8
        r.procentIncheiat = 0
        r.critica = (id <> 4)
        r.afisata = True
        r.TipCalcul = 0
        r.DataFixa = False
        r.um = "buc"
        r.cantitate = 1
        r.note = ""
        r.nrMuncitori = 1
        r.constrangere = 0
        r.procentAdaugat = 0
        r.procentRenuntat = 0
        r.timp1 = "0"
        r.timp2 = "0"
        ds.Activitate.AddActivitateRow(r)
    End Sub

End Class
