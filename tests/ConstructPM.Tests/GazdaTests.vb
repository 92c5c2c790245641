Imports GarneTo.ConstructPM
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

End Class
