Imports GarneTo.ConstructPM
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' 007 as 010 hosts it: frmPrincipal over the program's main window, its Load handler called by
''' the host when the project manager is opened. (Shown then opens the project chooser over the
''' installation's GarneTo-Date\PM folder.)
''' </summary>
Public Class GazdaTests

    <Fact>
    Public Sub IncarcareaTitreazaFereastraSiOpresteComenzileProiectului()
        ' One instance per process: the window it was first created over stays its host.
        Dim princ As frmPrincipal = ActivitatiHost.Principal()
        Dim gazda As frmWinDocBase = princ.GetMain
        Assert.Same(princ, ActivitatiHost.Principal())
        gazda.cpm_tlsbSalvare.Enabled = True
        ' The options file sits beside the program that starts (here the test runner).
        Dim optiuni As String = Path.Combine(Application.StartupPath, "ConstructPM.exe.config")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConstructPM.exe.config"), optiuni, True)
        Try
            Using ferestre As New FerestreModale()
                princ.frmPrincipal_Load(gazda, EventArgs.Empty)
                Assert.Empty(ferestre.Mesaje)
            End Using
        Finally
            File.Delete(optiuni)
        End Try
        Assert.Equal("2", frmPrincipal._setari.GetOptiune("numarZecimale"))
        Assert.StartsWith("Construct Project Manager", princ.Text)
        ' No project is open yet, so the project commands are off on the host.
        Assert.False(gazda.cpm_tlsbSalvare.Enabled)
        Assert.False(gazda.cpm_tlsbGrafic.Enabled)
        Assert.True(Directory.Exists(Path.Combine(Application.StartupPath, "Temp")))
    End Sub

    <Fact>
    Public Sub Deschide_CuDateleInFolderulCeTineLocDeUnitate_ColectiaAleasaIsiListeazaProiectele()
        ' The data folder as the start sets it (a folder that stands for drive C, read when the chooser
        ' is first made), with the GarneTo-Date folder the start makes for the databases, and a
        ' collection a project file was copied into.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "pm-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "C:", "GarneTo-Date", "SQLServer"))
        Directory.CreateDirectory(Path.Combine(folder, "C:", "GarneTo-Date", "PM", "Santier"))
        File.WriteAllBytes(Path.Combine(folder, "C:", "GarneTo-Date", "PM", "Santier", "Bloc A.mdb"), New Byte(1023) {})
        Dim locatieVeche As Object = clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date")
        clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date") = Path.Combine(folder, "C") & ":"
        Try
            ' DeschidePM's chooser, shown modeless so that the test can choose in it.
            Using ferestre As New FerestreModale(), alegere As New frmProiecte(ActivitatiHost.Principal())
                alegere.Show()
                Dim colectii As ComboBox = CType(alegere.Controls.Find("cmbColectii", True)(0), ComboBox)
                Assert.Equal({"Main", "Santier"}, colectii.Items.Cast(Of String)().OrderBy(Function(c) c))
                Assert.Equal("Main", colectii.Text)
                colectii.SelectedItem = "Santier"
                Dim proiect As ListViewItem = Assert.Single(CType(alegere.Controls.Find("lvwProiecte", True)(0), ListView).Items.Cast(Of ListViewItem)())
                Assert.Equal({"Bloc A", "1 KB"}, proiect.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(2).Select(Function(c) c.Text))
                Assert.Empty(ferestre.Mesaje)
            End Using
            Assert.True(Directory.Exists(Path.Combine(folder, "C:", "GarneTo-Date", "PM", "Main")))
        Finally
            clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date") = If(TypeOf locatieVeche Is String AndAlso CStr(locatieVeche) <> clsFormatareCheckBox.noValueString AndAlso CStr(locatieVeche) <> clsFormatareCheckBox.noRegistryString, locatieVeche, "")
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
