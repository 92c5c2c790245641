' Runs the start-up licence check of frmFormatareCheckBox with no dongle and no INI, after giving
' the form the same parameter string in both tests. The first test deletes the INI and blanks the
' registry copy, then expects registration to be required. The second switches the registry
' connection mode to server, clears the cached singleton, and drives the licence window to Cancel.
Imports System.IO
Imports System.Reflection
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
        ' Deleting the INI and blanking ConfigISDP2009 leaves no saved configuration for the check
        ' to read.
        If File.Exists(caleIni) Then File.Delete(caleIni)
        clsFormatareCheckBox.regKey_GarneTo_Value("", "ConfigISDP2009") = ""
        Try
            Dim rezultat As frmFormatareCheckBox.RezultatProtectie = form.Protectie()

            Assert.Equal(frmFormatareCheckBox.RezultatProtectie._1InregistrareNecesara, rezultat)
            Assert.NotEqual(frmFormatareCheckBox.RezultatProtectie.aplicatii_3_module, rezultat)
            ' With no dongle attached, the hardware key check reports the key as missing.
            Assert.Equal(clsFormatareCelulaGrid.StatutCheieHARD.Lipseste, form.validareCheieHARD())
        Finally
            form.Dispose()
            If File.Exists(caleIni) Then File.Delete(caleIni)
        End Try
    End Sub

    ''' <summary>
    ''' Network mode (the licence kept on a server, `Configurare Licenta\ModConectare` = server), as the
    ''' program starts in it: the licence window's Cancel closes it and the licence still refuses.
    ''' </summary>
    <Fact>
    Public Sub InRetea_RenuntaInchideFereastraSiLicentaRefuza()
        Dim vechi As Object = clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare")
        clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare") = "server"
        ' A new start: the connection mode is read again from the registry.
        Dim tip As FieldInfo = GetType(clsFormatareCelulaGrid).GetField("_tipHASP", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim instanta As FieldInfo = GetType(clsFormatareCelulaGrid).GetField("m_Instance", BindingFlags.NonPublic Or BindingFlags.Static)
        ' Clearing _tipHASP and m_Instance makes the next GetInstance build a new object that
        ' reads ModConectare again; Finally clears both again so later tests also start fresh.
        tip.SetValue(Nothing, clsFormatareCelulaGrid.tipuriHASP.nedefinit)
        instanta.SetValue(Nothing, Nothing)
        Dim form As New frmFormatareCheckBox
        form.setParametrii = "intern /12 /14 /2.0 SP1.0 /493 /released /14 /13 /13 /c:\tmp\Ini.is"
        Try
            Assert.Equal(frmFormatareCheckBox.RezultatProtectie._1InregistrareNecesara, form.Protectie())
            Assert.Equal(clsFormatareCelulaGrid.tipuriHASP.server, clsFormatareCelulaGrid.GetInstance.getTipHASP)
            ' The window as the program shows it; the user confirms its messages, then presses Cancel.
            Dim eroare As Exception = Nothing
            Dim mesaje As New List(Of String)
            ' This timer runs on the UI thread inside ShowDialog's modal loop. Each tick closes
            ' one modal box other than the licence form and notes its text. Only when none is left
            ' does it stop and press Cancel once.
            Dim timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If f IsNot form AndAlso f.Visible AndAlso f.Modal Then
                                               ' The null-conditional access gives Nothing when the
                                               ' box type has no msgbox_text field.
                                               mesaje.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)))
                                               f.Close()
                                               Return
                                           End If
                                       Next
                                       If Not form.Visible Then Return
                                       timer.Stop()
                                       ' An exception from Cancel is stored and the form closed,
                                       ' so ShowDialog still returns and Assert.Null reports the
                                       ' exception instead of the test hanging.
                                       Try
                                           CType(form.Controls.Find("btnCancel", True)(0), Button).PerformClick()
                                       Catch ex As Exception
                                           eroare = ex
                                           form.Close()
                                       End Try
                                   End Sub
            timer.Start()
            Dim rezultat As DialogResult = form.ShowDialog()
            timer.Dispose()

            Assert.Null(eroare)
            Assert.NotEqual(DialogResult.OK, rezultat)
            Assert.Contains("Licenta invalida", mesaje)
            Assert.False(clsDrepturiAplicatie.drepturiAplicatie.Antemasuratoare OrElse clsDrepturiAplicatie.drepturiAplicatie.Ofertare OrElse clsDrepturiAplicatie.drepturiAplicatie.Decontare)
        Finally
            form.Dispose()
            ' The saved value is restored, or an empty string when there was none.
            clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare") = If(vechi, String.Empty)
            tip.SetValue(Nothing, clsFormatareCelulaGrid.tipuriHASP.nedefinit)
            instanta.SetValue(Nothing, Nothing)
        End Try
    End Sub

End Class
