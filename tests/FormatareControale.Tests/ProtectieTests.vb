Imports System.IO
Imports System.Windows.Forms
Imports GarneTo.FormatareControale
Imports Xunit

''' <summary>
''' The start-up protection check as the program runs it: the form gets the caller's parameters,
''' then Protectie decides. Here there is no dongle and no configuration file.
''' </summary>
Public Class ProtectieTests

    <Fact>
    Public Sub FaraCheieSiFaraIni_CereInregistrare()
        Dim form As New frmFormatareCheckBox
        form.setParametrii = "intern /12 /14 /2.0 SP1.0 /493 /released /14 /13 /13 /c:\tmp\Ini.is"
        Dim caleIni As String = clsFormatareGrupBox.getStringCaleIni(12)
        If File.Exists(caleIni) Then File.Delete(caleIni)
        clsFormatareCheckBox.regKey_GarneTo_Value("", "ConfigISDP2009") = ""
        Try
            Dim rezultat As frmFormatareCheckBox.RezultatProtectie = form.Protectie()

            Assert.Equal(frmFormatareCheckBox.RezultatProtectie._1InregistrareNecesara, rezultat)
            Assert.NotEqual(frmFormatareCheckBox.RezultatProtectie.aplicatii_3_module, rezultat)
            Assert.Equal(clsFormatareCelulaGrid.StatutCheieHARD.Lipseste, form.validareCheieHARD())
        Finally
            form.Dispose()
            If File.Exists(caleIni) Then File.Delete(caleIni)
        End Try
    End Sub

End Class
