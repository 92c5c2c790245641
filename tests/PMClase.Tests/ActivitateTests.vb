' Builds a small project in a DataSet, adds activity rows straight into its tables, then drives
' Activitate through GetActivitate or NewActivitate. The tests check working-day arithmetic, how
' each precedence type moves the linked activity on Salvare, backward moves with SalvareInvers,
' WBS symbols and what Save keeps. Every test calls Proiect for a fresh DataSet, so no state
' passes between tests. End dates are exclusive: an activity on Monday alone has dataSfarsit on
' Tuesday. Only the Activitate table is handed over; Activitate reaches Proiect, Zile, Atasata and
' Precedenta through dt.DataSet and the two relations.
Imports System.Data
Imports GarneTo.PMClase
Imports Xunit

''' <summary>
''' Scheduling rules of Activitate, run on an in-memory project: the tables and relations the
''' dataset path of Activitate reads (Proiect, Zile, WBS, Activitate, Atasata, Precedenta).
''' </summary>
Public Class ActivitateTests

    ' A Monday; the project works Monday to Friday, 8 hours a day.
    Private Shared ReadOnly Luni As New Date(2025, 6, 2)

    ''' <summary>
    ''' wbs1 and wbs2 are the symbol formats stored for WBS levels 1 and 2, as the symbol tests set
    ''' them.
    ''' </summary>
    Private Shared Function Proiect(Optional ByVal wbs1 As String = "Numeric", Optional ByVal wbs2 As String = "numeric") As DataTable
        Dim ds As New DataSet
        Dim p As DataTable = ds.Tables.Add("Proiect")
        p.Columns.Add("zileLucratoare", GetType(String))
        p.Columns.Add("numarOreStandard", GetType(Integer))
        p.Columns.Add("tinContDIDS", GetType(String))
        ' zileLucratoare pairs a weekday number with its hours, 1 to 5 being Monday to Friday at 8
        ' each, so Saturday and Sunday have no hours unless Zile says otherwise.
        p.Rows.Add("1-8-2-8-3-8-4-8-5-8", 8, "DI")

        ' Zile holds per-date exceptions to the weekly pattern; it starts empty and only the
        ' working-day test fills it.
        Dim z As DataTable = ds.Tables.Add("Zile")
        z.Columns.Add("zi", GetType(Date))
        z.Columns.Add("tip", GetType(Integer))
        z.Columns.Add("ore", GetType(Integer))

        Dim w As DataTable = ds.Tables.Add("WBS")
        w.Columns.Add("nivel", GetType(Integer))
        w.Columns.Add("tip", GetType(String))
        w.Rows.Add(1, wbs1)
        w.Rows.Add(2, wbs2)

        Dim a As DataTable = ds.Tables.Add("Activitate")
        ' Column order matters: Adauga passes its values by position in exactly this order of
        ' integer, string, date, boolean and decimal columns.
        For Each c As String In New String() {"idActivitate", "indexInParent", "codWindoc", "codObiect", "procentIncheiat", "idSalvare", "timp1", "timp2", "durata", "durataOre", "procentRenuntat", "procentAdaugat", "constrangere", "TipCalcul", "nrMuncitori"}
            a.Columns.Add(c, GetType(Integer))
        Next
        For Each c As String In New String() {"simbolActivitate", "denumire", "note", "um"}
            a.Columns.Add(c, GetType(String))
        Next
        a.Columns.Add("dataInceput", GetType(Date))
        a.Columns.Add("dataSfarsit", GetType(Date))
        a.Columns.Add("critica", GetType(Boolean))
        a.Columns.Add("DataFixa", GetType(Boolean))
        a.Columns.Add("nrOreMan", GetType(Decimal))
        a.Columns.Add("cantitate", GetType(Decimal))
        ' Rows are keyed by id together with idSalvare, which Adauga always sets to 99; the
        ' Rows.Find calls below use the same pair.
        a.PrimaryKey = New DataColumn() {a.Columns("idActivitate"), a.Columns("idSalvare")}

        Dim r As DataTable = ds.Tables.Add("Atasata")
        For Each c As String In New String() {"idActivitate", "idResursa", "idSalvare", "tip", "codres"}
            r.Columns.Add(c, GetType(Integer))
        Next
        r.Columns.Add("cantitate", GetType(Decimal))
        r.Columns.Add("pret", GetType(Decimal))
        r.Columns.Add("denumireRes", GetType(String))
        r.Columns.Add("um", GetType(String))
        r.PrimaryKey = New DataColumn() {r.Columns("idActivitate"), r.Columns("idResursa"), r.Columns("idSalvare")}

        Dim pr As DataTable = ds.Tables.Add("Precedenta")
        For Each c As String In New String() {"idActivitate", "idPredecesor", "tipPrecedenta", "intarziere", "idSalvare"}
            pr.Columns.Add(c, GetType(Integer))
        Next
        pr.Columns.Add("denumirePred", GetType(String))
        pr.PrimaryKey = New DataColumn() {pr.Columns("idActivitate"), pr.Columns("idPredecesor"), pr.Columns("idSalvare")}

        ' The last argument False adds no foreign-key or unique constraint, so child rows are not
        ' checked against the Activitate rows.
        ds.Relations.Add("ActivitateAtasata", a.Columns("idActivitate"), r.Columns("idActivitate"), False)
        ds.Relations.Add("ActivitatePrecedenta", a.Columns("idActivitate"), pr.Columns("idActivitate"), False)
        Return a
    End Function

    ''' <summary>Adds an activity row of durataOre hours from di, as the program stores it.</summary>
    Private Shared Sub Adauga(ByVal dt As DataTable, ByVal id As Integer, ByVal di As Date, ByVal ds As Date, ByVal durataOre As Integer, Optional ByVal index As Integer = 1, Optional ByVal codObiect As Integer = 0)
        ' codWindoc repeats the id, codObiect holds the parent activity's id (0 at top level) and
        ' index the position under that parent; durata starts at 0 and simbolActivitate starts
        ' empty, for Activitate to fill in.
        dt.Rows.Add(id, index, id, codObiect, 0, 99, 0, 0, 0, durataOre, 0, 0, 0, 0, 0, "", "A" & id, "", "buc", di, ds, False, False, 0D, 0D)
    End Sub

    ''' <summary>
    ''' Adds the link with no delay and returns the successor unsaved; each caller then calls
    ''' Salvare, which is the step that reschedules the linked activity.
    ''' </summary>
    Private Shared Function Leaga(ByVal dt As DataTable, ByVal succesor As Integer, ByVal predecesor As Integer, ByVal tip As TipPrecedenta) As Activitate
        Dim act As Activitate = Activitate.GetActivitate(succesor, True, dt)
        act.Predecesori.Adauga(predecesor, tip, 0)
        Return act
    End Function

    <Fact>
    Public Sub ZileLucratoare_SarPesteSfarsitDeSaptamanaSiSarbatori()
        Dim dt As DataTable = Proiect()
        Dim z As DataTable = dt.DataSet.Tables("Zile")
        ' tip 1 with 0 hours marks a date off and tip 2 with 8 hours a worked date, overriding the
        ' weekly pattern for that date only.
        z.Rows.Add(Luni.AddDays(2), 1, 0)      ' Wednesday off
        z.Rows.Add(Luni.AddDays(5), 2, 8)      ' Saturday worked
        Dim act As Activitate = Activitate.NewActivitate(True, dt)

        Assert.False(act.IsZiLucratoare(Luni.AddDays(2)))
        Assert.True(act.IsZiLucratoare(Luni.AddDays(5)))
        ' Sunday has no Zile entry and no hours in the pattern, so it stays off.
        Assert.False(act.IsZiLucratoare(Luni.AddDays(6)))
        ' Monday to next Monday: Mon, Tue, Thu, Fri, Sat.
        Assert.Equal(5, act.DurataInZileLucratoare(Luni, Luni.AddDays(7)))
        ' Both counts leave out the end date: five worked days at 8 hours give 40.
        Assert.Equal(40, act.DurataInOreLucratoare(Luni, Luni.AddDays(7)))
        ' 24 hours from Monday use Mon, Tue, Thu: the end is the following Friday (exclusive).
        Assert.Equal(Luni.AddDays(4), act.SetareDataSfarsit(Luni, 24, "+"))
        ' Back from that end, the same hours start on Monday again.
        Assert.Equal(Luni, act.SetareDataSfarsit(Luni.AddDays(4), 24, "-"))
        Assert.Equal(Luni.AddDays(3), act.UrmatoareaZiLucratoare(Luni.AddDays(2)))
        ' Monday of the next week after Sunday; the day before Sunday is the worked Saturday.
        Assert.Equal(Luni.AddDays(7), act.UrmatoareaZiLucratoare(Luni.AddDays(6)))
        Assert.Equal(Luni.AddDays(6), act.AnterioaraZiLucratoare(Luni.AddDays(7)))
    End Sub

    <Fact>
    Public Sub DatareaSeteazaDurataInZileLucratoare()
        Dim dt As DataTable = Proiect()
        Dim act As Activitate = Activitate.NewActivitate(True, dt)
        ' Durata follows from the two dates in working days with the end left out, so Wednesday
        ' itself is not counted.
        act.DataInceput = Luni.AddDays(4)              ' Friday
        act.DataSfarsit = Luni.AddDays(9)              ' next Wednesday
        Assert.Equal(3, act.Durata)                    ' Fri, Mon, Tue
    End Sub

    <Fact>
    Public Sub FS_SuccesorulIncepeLaSfarsitulPredecesoruluiSiUrmeazaMutarea()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni, Luni.AddDays(2), 16)                   ' Mon-Tue
        Adauga(dt, 2, Luni, Luni.AddDays(1), 8)                    ' Mon
        ' A runs 16 hours Mon-Tue and ends Wednesday; saving the link starts B there and keeps its
        ' 8 hours, so B ends Thursday.
        Leaga(dt, 2, 1, TipPrecedenta.FS).Salvare()

        Dim b As Activitate = Activitate.GetActivitate(2, True, dt)
        Assert.Equal(Luni.AddDays(2), b.DataInceput)               ' Wednesday
        Assert.Equal(Luni.AddDays(3), b.DataSfarsit)
        Assert.Equal(1, b.Predecesori.Count)

        ' Moving the predecessor to Thursday pushes the successor over the weekend.
        Dim a As Activitate = Activitate.GetActivitate(1, True, dt)
        ' A keeps its 16 hours from Thursday, Thu-Fri, ending next Monday; only A is saved, and
        ' its Salvare moves the stored successor B.
        a.DataInceput = Luni.AddDays(3)
        a.Salvare()
        b = Activitate.GetActivitate(2, True, dt)
        Assert.Equal(Luni.AddDays(7), b.DataInceput)               ' next Monday
        Assert.Equal(Luni.AddDays(8), b.DataSfarsit)
    End Sub

    <Fact>
    Public Sub SS_SuccesorulIncepeOdataCuPredecesorul()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni.AddDays(2), Luni.AddDays(3), 8)         ' Wed
        Adauga(dt, 2, Luni, Luni.AddDays(2), 16)                   ' Mon-Tue
        ' B takes A's Wednesday start and keeps its 16 hours, Wed-Thu, so its end is Friday.
        Leaga(dt, 2, 1, TipPrecedenta.SS).Salvare()

        Dim b As Activitate = Activitate.GetActivitate(2, True, dt)
        Assert.Equal(Luni.AddDays(2), b.DataInceput)
        Assert.Equal(Luni.AddDays(4), b.DataSfarsit)
    End Sub

    <Fact>
    Public Sub FF_PredecesorulSeTermina_OdataCuSuccesorul()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni.AddDays(3), Luni.AddDays(7), 16)        ' Thu-Fri
        Adauga(dt, 2, Luni, Luni.AddDays(2), 16)                   ' Mon-Tue
        ' With FF the successor's Salvare moves the predecessor A, not B.
        Leaga(dt, 2, 1, TipPrecedenta.FF).Salvare()

        Dim a As Activitate = Activitate.GetActivitate(1, True, dt)
        Assert.Equal(Luni.AddDays(2), a.DataSfarsit)               ' ends with the successor
        Assert.Equal(Luni, a.DataInceput)                          ' 16 hours back
    End Sub

    <Fact>
    Public Sub SF_PredecesorulIncepeLaSfarsitulSuccesorului()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni.AddDays(3), Luni.AddDays(4), 8)         ' Thu
        Adauga(dt, 2, Luni, Luni.AddDays(2), 16)                   ' Mon-Tue
        ' As with FF, saving the successor moves predecessor A: it starts at B's end and keeps its
        ' 8 hours.
        Leaga(dt, 2, 1, TipPrecedenta.SF).Salvare()

        Dim a As Activitate = Activitate.GetActivitate(1, True, dt)
        Assert.Equal(Luni.AddDays(2), a.DataInceput)               ' Wednesday
        Assert.Equal(Luni.AddDays(3), a.DataSfarsit)
    End Sub

    <Fact>
    Public Sub LegaturaCircularaEsteRefuzata()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni, Luni.AddDays(1), 8)
        Adauga(dt, 2, Luni, Luni.AddDays(1), 8)
        Leaga(dt, 2, 1, TipPrecedenta.FS).Salvare()

        Dim a As Activitate = Activitate.GetActivitate(1, True, dt)
        ' Assert.Throws matches the exact type, so the refusal of 2 before 1, when 1 already
        ' precedes 2, is a plain Exception raised by Adauga before any save.
        Assert.Throws(Of Exception)(Sub() a.Predecesori.Adauga(2, TipPrecedenta.FS, 0))
    End Sub

    <Fact>
    Public Sub SimbolWBS_UrmeazaFormatulFiecaruiNivel()
        ' Level 1 uses capital letters and level 2 lowercase ones; a child's symbol is its
        ' parent's symbol, a dot and its own index in its level's format: index 2 gives B, index 3
        ' gives c.
        Dim dt As DataTable = Proiect("LITERE MARI", "litere mici")
        Adauga(dt, 1, Luni, Luni.AddDays(1), 8, 2, 0)
        Adauga(dt, 2, Luni, Luni.AddDays(1), 8, 3, 1)

        Assert.Equal("B.c", Activitate.GetActivitate(2, True, dt).SimbolActivitate)
        ' Recalculating saved both symbols in the table.
        Assert.Equal("B", dt.Rows.Find(New Object() {1, 99})("simbolActivitate"))
        Assert.Equal("B.c", dt.Rows.Find(New Object() {2, 99})("simbolActivitate"))
    End Sub

    <Fact>
    Public Sub SimbolNou_UrmeazaCeluiMaiMareDinNivel()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni, Luni.AddDays(1), 8, 1, 0)
        Adauga(dt, 5, Luni, Luni.AddDays(1), 8, 2, 0)
        Adauga(dt, 6, Luni, Luni.AddDays(1), 8, 1, 5)
        Adauga(dt, 7, Luni, Luni.AddDays(1), 8, 2, 5)
        dt.Rows.Find(New Object() {1, 99})("simbolActivitate") = "1"
        dt.Rows.Find(New Object() {5, 99})("simbolActivitate") = "3"
        dt.Rows.Find(New Object() {6, 99})("simbolActivitate") = "3.1"
        dt.Rows.Find(New Object() {7, 99})("simbolActivitate") = "3.4"

        ' GetSimbolDS takes the parent's id: under 0 the largest top-level symbol is 3, so 4
        ' follows; under activity 5 the largest child is 3.4, so 3.5 follows and the gaps 3.2 and
        ' 3.3 are not reused.
        Assert.Equal("4", Activitate.GetSimbolDS(dt, 0))
        Assert.Equal("3.5", Activitate.GetSimbolDS(dt, 5))
    End Sub

    <Fact>
    Public Sub Inapoi_MutaTotiPredecesoriiPredecesorului()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni, Luni.AddDays(2), 16)                   ' A: Mon-Tue
        Adauga(dt, 2, Luni, Luni.AddDays(2), 16)                   ' B: Mon-Tue
        Adauga(dt, 3, Luni.AddDays(2), Luni.AddDays(3), 8)         ' Wed, after A and B
        Adauga(dt, 4, Luni.AddDays(3), Luni.AddDays(4), 8)         ' Thu, after 3
        ' 3 needs both A and B and 4 needs 3, so a move of 4 has to walk two levels of
        ' predecessors.
        Leaga(dt, 3, 1, TipPrecedenta.FS).Salvare()
        Leaga(dt, 3, 2, TipPrecedenta.FS).Salvare()
        Leaga(dt, 4, 3, TipPrecedenta.FS).Salvare()

        ' Moving the last one to Tuesday puts 3 on Monday and both A and B in the week before.
        Dim d As Activitate = Activitate.GetActivitate(4, True, dt)
        ' SalvareInvers moves predecessors back instead of successors forward: 3, 8 hours, must
        ' end when 4 starts on Tuesday, so it runs Monday.
        d.DataInceput = Luni.AddDays(1)
        d.SalvareInvers()
        ' Going back from Monday with no Zile entries skips the weekend: A and B end after the
        ' previous Friday, so their exclusive end is that Saturday and 16 hours back start on
        ' Thursday.
        Assert.Equal(Luni.AddDays(-2), Activitate.GetActivitate(1, True, dt).DataSfarsit)
        Assert.Equal(Luni.AddDays(-2), Activitate.GetActivitate(2, True, dt).DataSfarsit)
        Assert.Equal(Luni.AddDays(-4), Activitate.GetActivitate(2, True, dt).DataInceput)
    End Sub

    <Fact>
    Public Sub SimbolLitere_AlDouazecisiSaselea_EsteZ()
        Dim dt As DataTable = Proiect("LITERE MARI")
        Adauga(dt, 1, Luni, Luni.AddDays(1), 8, 26, 0)
        Adauga(dt, 2, Luni, Luni.AddDays(1), 8, 27, 0)

        Assert.Equal("Z", Activitate.GetActivitate(1, True, dt).SimbolActivitate)
        Assert.Equal("AA", Activitate.GetActivitate(2, True, dt).SimbolActivitate)
    End Sub

    <Fact>
    Public Sub CalculDurata_NumaraZileleDinManopera()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni, Luni.AddDays(1), 8)
        ' Values in Atasata column order: activity 1, resource 7, idSalvare 99 as in Adauga, the
        ' manopera type, codres 0, 24 units at price 1, measured in hours.
        dt.DataSet.Tables("Atasata").Rows.Add(1, 7, 99, CInt(TipResursa.manopera), 0, 24D, 1D, "Zidar", "ora")
        Dim act As Activitate = Activitate.GetActivitate(1, True, dt)

        ' Durata becomes 24 / 8 = 3 working days from the unchanged Monday start, so the exclusive
        ' end lands on Thursday.
        act.CalculDurata(8, 1)                                     ' 24 hours at 8 a day
        Assert.Equal(3, act.Durata)
        Assert.Equal(Luni.AddDays(3), act.DataSfarsit)             ' Mon-Wed, end Thursday
    End Sub

    <Fact>
    Public Sub DataInceput_ScadeOreleZileiNumarate()
        Dim dt As DataTable = Proiect()
        ' Friday now has 4 hours while numarOreStandard stays 8, so one day counted back from
        ' Monday needs hours from two dates.
        dt.DataSet.Tables("Proiect").Rows(0)("zileLucratoare") = "1-8-2-8-3-8-4-8-5-4"   ' Friday 4 hours
        Dim act As Activitate = Activitate.NewActivitate(True, dt)

        ' One 8-hour day back from next Monday: Friday's 4 hours and 4 of Thursday's.
        Assert.Equal(Luni.AddDays(3), act.SetareDataInceput(Luni.AddDays(7), 1))
    End Sub

    <Fact>
    Public Sub Salvarea_PastreazaProcenteleSiConstrangerea()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni, Luni.AddDays(1), 8)
        Dim act As Activitate = Activitate.GetActivitate(1, True, dt)
        act.procentRenuntat = 10
        act.ProcentAdaugat = 20
        act.Constrangere = 2
        act.Denumire = "Zidarie"
        ' Save writes the changed fields to the activity's row, so a second GetActivitate on the
        ' same table reads them back with no database involved.
        act.Save()

        act = Activitate.GetActivitate(1, True, dt)
        Assert.Equal(10, act.procentRenuntat)
        Assert.Equal(20, act.ProcentAdaugat)
        Assert.Equal(2, act.Constrangere)
    End Sub

    <Fact>
    Public Sub Precede_LegaturaSalvataLaPredecesorEsteLegaturaSuccesorului()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni, Luni.AddDays(1), 8)
        Adauga(dt, 2, Luni.AddDays(1), Luni.AddDays(2), 8)
        Dim a As Activitate = Activitate.GetActivitate(1, True, dt)
        ' The link is added on the predecessor's Precede list; after Save, successor 2 reads 1
        ' among its predecessors and 1 reloaded still lists 2.
        a.Precede.Adauga(2, TipPrecedenta.FS, 0)
        a.Denumire = "Sapatura"
        a.Save()

        ' 1 precedes 2: 2 has 1 as its predecessor, and 1 reloaded still precedes 2.
        Dim b As Activitate = Activitate.GetActivitate(2, True, dt)
        Assert.Equal(1, b.Predecesori.Count)
        Assert.Equal(1L, CLng(b.Predecesori(0).IDPredecesor))
        Assert.Equal(2, Activitate.GetActivitate(1, True, dt).Precede(0).IDActivitate)
    End Sub

    <Fact>
    Public Sub Precede_IntarziereaSchimbataSeSalveaza()
        Dim dt As DataTable = Proiect()
        Adauga(dt, 1, Luni, Luni.AddDays(1), 8)
        Adauga(dt, 2, Luni.AddDays(1), Luni.AddDays(2), 8)
        Dim a As Activitate = Activitate.GetActivitate(1, True, dt)
        a.Precede.Adauga(2, TipPrecedenta.FS, 0)
        a.Denumire = "Sapatura"
        a.Save()

        ' Of the stored link only the delay changes.
        a = Activitate.GetActivitate(1, True, dt)
        ' Precedenta's key is successor, predecessor and idSalvare, so the changed delay has to
        ' land on the link stored by the first Save.
        a.Precede(0).Intarziere = 3
        a.Denumire = "Sapatura adanca"
        a.Save()
        Assert.Equal(3, Activitate.GetActivitate(1, True, dt).Precede(0).Intarziere)
    End Sub
End Class
