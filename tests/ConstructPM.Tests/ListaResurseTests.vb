' Exercises the resource picker in attach mode against the in-memory project from Proiect.Nou,
' plus the unit list of the add-resource dialog. Deschide seeds three resources, attaches two of
' them to Fundatii and shows the picker for that activity. Cantitate finds a row's quantity cell
' by the name behind it. The tests clear a quantity and attach, search and then reset, and check
' that a unit containing an apostrophe still appears in the list.
Imports GarneTo.ConstructPM
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets

''' <summary>
''' The resource picker (frmListaResurse) in attach mode for one activity: its Cantitate column
''' shows the activity's quantities, and Atasez returns the resources given a quantity.
''' </summary>
Public Class ListaResurseTests

    ''' <summary>Fundatii (2) with 10 of Beton (11) and 8 hours of Dulgher (12); Caramida (13) is not attached.</summary>
    Private Shared Function Deschide(ByVal ds As pmDataSet) As frmListaResurse
        ' The shared options are loaded from the config beside the test assembly only when no
        ' earlier test in the process has set them.
        If frmPrincipal._setari Is Nothing Then frmPrincipal._setari = New Optiuni(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConstructPM.exe.config"))
        ds.Resursa.AddResursaRow(11, 99, 1001, "Beton", 5, 1, "mc")
        ds.Resursa.AddResursaRow(12, 99, 1002, "Dulgher", 20, 2, "ora")
        ds.Resursa.AddResursaRow(13, 99, 1003, "Caramida", 2, 1, "buc")
        ds.Atasata.AddAtasataRow(2, 11, 10, 99)
        ds.Atasata.AddAtasataRow(2, 12, 8, 99)
        ' Activity 2 of working save 99 is passed with the final True for attach mode, so the
        ' picker shows that activity's quantities.
        Dim frm As New frmListaResurse(ds, Activitate.GetActivitate(2, True, ds.Activitate, True, True, 99), True)
        frm.Show()
        Return frm
    End Function

    Private Shared Function Cantitate(ByVal grila As DataGridView, ByVal denumire As String) As DataGridViewCell
        ' Matches on the bound row's denumire rather than on a displayed cell; Single fails if the
        ' name is missing or repeated.
        Return grila.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("denumire")) = denumire).Cells("Cantitate")
    End Function

    <Fact>
    Public Sub Atasez_DupaCeOCantitateAFostStearsa_ReturneazaCeleCuCantitate()
        Using ferestre As New FerestreModale(), frm As frmListaResurse = Deschide(Proiect.Nou())
            Dim grila As DataGridView = CType(frm.Controls.Find("DataGridView1", True)(0), DataGridView)
            ' The user empties Beton's quantity cell; the grid stores an emptied cell as DBNull.
            Cantitate(grila, "Beton").Value = DBNull.Value
            CType(frm.Controls.Find("btnAtasez", True)(0), Button).PerformClick()
            Assert.Empty(ferestre.Mesaje)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            ' Beton's quantity was cleared, so only Dulgher (12) comes back.
            Assert.Equal(New Integer() {12}, frm.IDuriSelectate.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Reset_DupaOCautare_ArataDinNouCantitatileActivitatii()
        Using ferestre As New FerestreModale(), frm As frmListaResurse = Deschide(Proiect.Nou())
            Dim grila As DataGridView = CType(frm.Controls.Find("DataGridView1", True)(0), DataGridView)
            Dim cauta As ToolStrip = CType(frm.Controls.Find("tlsCauta", True)(0), ToolStrip)
            cauta.Items("txtCauta").Text = "Dulgher"
            cauta.Items("btnCautaDen").PerformClick()
            Assert.Equal(1, grila.Rows.Count)
            ' Reset brings back all three resources with the attached quantities 10 and 8, which
            ' is what marks 11 and 12 as selected.
            CType(frm.Controls.Find("btnReset", True)(0), Button).PerformClick()
            Assert.Equal(3, grila.Rows.Count)
            Assert.Equal(10D, CDec(Cantitate(grila, "Beton").Value))
            Assert.Equal(8D, CDec(Cantitate(grila, "Dulgher").Value))
            Assert.Equal(New Integer() {11, 12}, frm.IDuriSelectate.OrderBy(Function(i) i).ToArray())
            Assert.Empty(ferestre.Mesaje)
        End Using
    End Sub

    <Fact>
    Public Sub AdaugareResursa_UnitateCuApostrof_ListeazaToateUnitatile()
        ' The add dialog that Adauga opens lists the units already used by the project.
        Dim ds As pmDataSet = Proiect.Nou()
        ' The apostrophe in m' is the case under test: both units, sorted, must still be listed.
        ds.Resursa.AddResursaRow(11, 99, 1001, "Teava", 5, 1, "m'")
        ds.Resursa.AddResursaRow(12, 99, 1002, "Beton", 20, 1, "mc")
        Using frm As New frmResursa(ds)
            Dim um As ComboBox = CType(frm.Controls.Find("cmbUM", True)(0), ComboBox)
            Assert.Equal(New String() {"m'", "mc"}, um.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray())
        End Using
    End Sub

End Class
