' Rebuilds in memory the data set an earlier import run left behind: one object, one estimate and
' its two lines, all grouped under a single activity. It then opens the advanced-selection form on
' that data set and ungroups the activity through its menu handler. The assertions check both
' sides the handler changes: the activity tree and the Activitate rows are emptied, the lines lose
' their Mutat mark, and the estimate shows again under its object.
Imports System.Data
Imports System.Reflection
Imports GarneTo.PMDatasets
Imports GarneTo.PMImport
Imports Xunit

''' <summary>
''' frmSelectieAvansata opened again on the data set of an earlier run, as the import passes it back.
''' </summary>
Public Class SelectieAvansataTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' Fills one row from name/value pairs; every column not named stays Nothing, and LoadDataRow
    ''' with True accepts the row, so it starts Unchanged as if read from a saved run.
    ''' </summary>
    Private Shared Sub Rand(ByVal t As DataTable, ByVal ParamArray perechi() As Object)
        Dim valori(t.Columns.Count - 1) As Object
        For i As Integer = 0 To perechi.Length - 1 Step 2
            valori(t.Columns(CStr(perechi(i))).Ordinal) = perechi(i + 1)
        Next
        t.LoadDataRow(valori, True)
    End Sub

    <Fact>
    Public Sub DegrupareaUneiActivitatiDinRulareaAnterioaraIntoarceLiniileInDeviz()
        ' The earlier run grouped both lines of deviz 20 into the activity "Fundatii".
        Dim ds As New dsReorganizareActivitati
        Rand(ds.DetaliiInvObDev, "CodInvestitie", 100L, "codObiect", 10L, "DenumireObiect", "Corp A", "Tip", "O", "Mutat", False)
        Rand(ds.DetaliiInvObDev, "CodInvestitie", 100L, "codObiect", 10L, "codDeviz", 20L, "DenumireDeviz", "Structura", "Tip", "D", "Mutat", True)
        Rand(ds.corpDeviz, "AutoNr", 1, "CodDeviz", 20L, "Pozitie", 1, "Provenienta", "A", "CodArticol", 500L, "Denumire", "Sapatura", "Mutat", True, "Selectat", False)
        Rand(ds.corpDeviz, "AutoNr", 2, "CodDeviz", 20L, "Pozitie", 2, "Provenienta", "A", "CodArticol", 600L, "Denumire", "Armare", "Mutat", True, "Selectat", False)
        ds.Activitate.AddActivitateRow(1, 99, "0", 1, "Fundatii", Today, Today, 0, 0, False, 0, 1, 0, 0, "A")
        ds.Activitate.AddActivitateRow(2, 99, "0", 500, "Sapatura", Today, Today, 0, 1, False, 1, 0, 20, 1, "A")
        ds.Activitate.AddActivitateRow(3, 99, "0", 600, "Armare", Today, Today, 0, 1, False, 2, 0, 20, 2, "A")
        ' After this, the ungrouping shows up as Unchanged rows marked Deleted, which Select()
        ' with no arguments leaves out.
        ds.AcceptChanges()

        Dim frm As New frmSelectieAvansata(ds, "deviz.mdb")
        frm.Show()
        Try
            Dim activitati As TreeView = CType(GetType(frmSelectieAvansata).GetProperty("trvActivitati", Flags).GetValue(frm, Nothing), TreeView)
            Assert.Equal("Fundatii", activitati.Nodes.Cast(Of TreeNode).Single().Text)
            activitati.SelectedNode = activitati.Nodes(0)

            ' The handler is reached through reflection, which is why Flags includes NonPublic,
            ' and it is called with no sender.
            GetType(frmSelectieAvansata).GetMethod("DegrupeazaToolStripMenuItem_Click", Flags).Invoke(frm, New Object() {Nothing, EventArgs.Empty})

            Assert.Empty(activitati.Nodes)
            Assert.Empty(ds.Activitate.Select())
            Assert.All(ds.corpDeviz.Select(), Sub(r) Assert.False(CBool(r("Mutat"))))
            Dim obDev As TreeView = CType(GetType(frmSelectieAvansata).GetProperty("trvObDev", Flags).GetValue(frm, Nothing), TreeView)
            Assert.Equal("Structura", obDev.Nodes(0).Nodes.Cast(Of TreeNode).Single().Text)
        Finally
            frm.Dispose()
        End Try
    End Sub

End Class
