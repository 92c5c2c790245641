' Shows one of six fixed warning messages chosen by tipMesaj, each with an OK button and an
' exclamation icon. It returns True once the box is closed. The texts cover an incompatible USB
' licence version, no active module, an expired licence, an unregistered computer, no active
' application and no connection. Each text says the application will close, but this method does
' not close anything; that is left to the caller.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class clsFormatareMessageBox


    ''' <summary>
    ''' A tipMesaj outside 1 to 6 matches no case. An empty box with no caption is then shown, and
    ''' butoane and icon keep their zero defaults, which are OK and None.
    ''' </summary>
    Public Shared Function MesajInformativ(ByVal tipMesaj As Integer) As Boolean

        Dim _mesaj As String = ""
        Dim _caption As String = ""
        Dim butoane As MessageBoxButtons
        Dim icon As MessageBoxIcon


        Select Case tipMesaj
            Case 1
                _mesaj = "Actualizati aplicatia InterSOFT Deviz Profesional la ultima versiune disponibila, " + vbCrLf + _
                         "fie prin intermediul Actualizarii Online apelat din: Start > All Programs > GarneTo > Deviz Profesional > Actualizare" + vbCrLf + _
                         "fie descarcand de pe site-ul www.vendor.example din sectiunea Produse > Deviz Profesional 2011 > DOWNLOAD." + vbCrLf + _
                         "Aplicatia se va inchide!"
                _caption = "Versiune Licenta USB incompatibila!"
                butoane = MessageBoxButtons.OK
                icon = MessageBoxIcon.Exclamation

            Case 2
                _mesaj = "Licenta dvs. ISDP nu are nici un modul activ, " + _
                         "in consecinta aplicatia se va inchide."
                _caption = "Pachet ISDP inactiv!"
                butoane = MessageBoxButtons.OK
                icon = MessageBoxIcon.Exclamation

            Case 3
                _mesaj = "Licenta dvs. ISDP a expirat, in consecinta aplicatia se va inchide."
                _caption = "Licenta expirata!"
                butoane = MessageBoxButtons.OK
                icon = MessageBoxIcon.Exclamation

            Case 4
                _mesaj = "Calculatorul dvs nu este inregistrat pe Licenta USB!" + vbCrLf + _
                             "Pentru a putea lucra de pe acest calculator va trebui sa dezactivati un calculator existent pe licenta." + _
                             "Aplicatia se va inchide."
                _caption = "Atentie"
                butoane = MessageBoxButtons.OK
                icon = MessageBoxIcon.Exclamation

            Case 5
                _mesaj = "Nici o aplicatie din pachetul GarneTo Deviz Profesional " + _
                       "nu este activa, aplicatia se va inchide."
                _caption = "Aplicatii dezactivate!"
                butoane = MessageBoxButtons.OK
                icon = MessageBoxIcon.Exclamation

            Case 6
                _mesaj = "Nu sunteti conectat la nici un program din pachetul GarneTo Deviz Profesional, aplicatia se va inchide."
                _caption = "Neconectat!"
                butoane = MessageBoxButtons.OK
                icon = MessageBoxIcon.Exclamation

        End Select

        MessageBox.Show(_mesaj, _caption, butoane, icon)

        ' True is returned whatever the input, so the result carries no information about which
        ' message was shown.
        Return True

    End Function

End Class
