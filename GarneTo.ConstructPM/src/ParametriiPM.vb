' Loads the current Windows user's licence parameters from an encrypted settings file in the
' folder above the executable. The constructor runs Main. Main has CitireContinutINI rebuild the
' shared UtilizatoriIni list from the file's lines, then polls verificUserConectat until a record
' matches. On a match, Main copies that record's subscription date, demo flag, variant, disk
' serial and last-use date into public fields. stareContinutINI reports the outcome to callers.
Imports System.IO
Imports Microsoft.Win32
Imports GarneTo.UpdateVariantaPM
Imports GarneTo.PMClase
Public Class parametriiPM

    ''' <summary>
    ''' Ends as "OK" only when a matching record was loaded, otherwise as "nu exista INI"; the
    ''' "fisier INI cu date corecte" and "fisier INI gol" results of CitireContinutINI exist only
    ''' briefly inside Main.
    ''' </summary>
    Public stareContinutINI As String
    Public dataPM As Date
    Public dataValida As Date
    Public demoApp As Boolean
    Public verApp As String
    Public iniCautat As String

    ''' <summary>
    ''' Set to the shared UtilizatoriIni instance in CitireContinutINI; verificUserConectat
    ''' dereferences it, so that method is only reached after the file has been read.
    ''' </summary>
    Private gUseri As UtilizatoriIni
    Private TextLine As String
    Private passRijndaelINI As String = "<INI_PASSWORD>"
    Private serialHDDini As String


    Public Sub New()
        Main()
    End Sub

    Public Sub Main()
        Dim gasitusDateuser As Boolean = False

        ' Takes StartupPath up to its last backslash, so "C:\App\bin" gives "C:\App\IniTrial.is"
        ' in demo mode and "C:\App\Ini.is" otherwise.
        iniCautat = Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\")) & IIf(frmPrincipal.demo = True, "\IniTrial.is", "\Ini.is")

        If Not File.Exists(iniCautat) = True Then
            stareContinutINI = "nu exista INI"
            Exit Sub
        End If

        stareContinutINI = CitireContinutINI(iniCautat)

        If stareContinutINI = "fisier INI cu date corecte" Then
            Dim stareCont As String = ""
            Dim numarIncercari As Integer = 0
            ' numarIncercari starts at 0 and the loop stops once it exceeds 10, so there are at
            ' most eleven attempts, each failed one followed by a one-second sleep.
            Do
                stareCont = verificUserConectat()
                If stareCont = "gasit" Then
                    Exit Do
                End If
                System.Threading.Thread.Sleep(1000)
                numarIncercari += 1
            Loop Until numarIncercari > 10

            If stareCont = "gasit" Then
                ' The record stores dates as OLE Automation numbers, so they are converted to
                ' Double and then to Date; every field is read for the index returned by
                ' GetUserCurent.
                dataPM = Date.FromOADate(Convert.ToDouble(gUseri.DataAbonamentPM(gUseri.GetUserCurent)))
                demoApp = gUseri.DemoApp(gUseri.GetUserCurent)
                verApp = gUseri.VariantaApp(gUseri.GetUserCurent)
                serialHDDini = gUseri.SerialHDD(gUseri.GetUserCurent)
                dataValida = Date.FromOADate(Convert.ToDouble(gUseri.DataCurenta(gUseri.GetUserCurent)))
                stareContinutINI = "OK"
            Else
                MsgBox("Aplicatia ISDP - Construct Manager nu este inregistrata pe userul curent al Windows-ului!" & Chr(13) & _
                       "Deschideti aplicatia GarneTo Deviz Profesional pentru inregistrare.")
                stareContinutINI = "nu exista INI"
            End If
        Else
            stareContinutINI = "nu exista INI"
        End If
    End Sub

    Private Function SeparatorZecimal() As String
        Dim nFormat As System.Globalization.NumberFormatInfo = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat
        Return nFormat.NumberDecimalSeparator
    End Function
    ''' <summary>
    ''' Swaps the first comma or dot for the other separator before converting under the current
    ''' culture: "1,25" becomes "1.25", "1.25" becomes "1,25", and "7" is converted unchanged.
    ''' </summary>
    Private Function ModificareSeparatorZecimal(ByVal nr As String) As Decimal
        Dim parteIntreaga As String
        Dim parteZecimala As String
        If Not nr.IndexOf(",") = -1 Then
            parteIntreaga = nr.Substring(0, nr.IndexOf(","))
            parteZecimala = nr.Substring(nr.IndexOf(",") + 1, nr.Length - nr.IndexOf(",") - 1)
            Return Convert.ToDecimal(parteIntreaga & "." & parteZecimala)
        ElseIf Not nr.IndexOf(".") = -1 Then
            parteIntreaga = nr.Substring(0, nr.IndexOf("."))
            parteZecimala = nr.Substring(nr.IndexOf(".") + 1, nr.Length - nr.IndexOf(".") - 1)
            Return Convert.ToDecimal(parteIntreaga & "," & parteZecimala)
        Else
            Return Convert.ToDecimal(nr)
        End If
    End Function

    Public Function decriptareInf(ByVal inf As String, ByVal pass As String) As String
        Dim r As CRijndael = New CRijndael
        Dim tmp As String = ""
        Dim sir() As Byte
        Dim result() As Byte
        Dim pasSir() As Byte
        Dim i As Integer, lng As Integer

        lng = Len(inf)
        ' The input is hex text with two characters per byte, so "0AFF" (length 4) gives a
        ' two-byte array {&H0A, &HFF}; the password and the decrypted bytes are both treated as
        ' UTF-16.
        ReDim sir(lng \ 2 - 1)
        For i = 1 To lng Step 2
            sir(i \ 2) = CByte("&H" + Mid(inf, i, 2))
        Next
        pasSir = System.Text.Encoding.Unicode.GetBytes(pass)

        result = r.DecryptData(sir, pasSir)
        tmp = System.Text.Encoding.Unicode.GetString(result)

        Return tmp

    End Function

    Private Function CitireContinutINI(ByVal pathINI As String) As String
        FileOpen(1, pathINI, OpenMode.Input)   ' Open file.
        gUseri = UtilizatoriIni.GetInstance
        ' Clears records left from an earlier read, so the list always reflects only this file.
        gUseri.DistrugUseri()
        Do While Not EOF(1)   ' Loop until end of file.
            TextLine = LineInput(1)   ' Read line into variable.
            If Not TextLine.Trim = "" Then
                Try
                    TextLine = decriptareInf(TextLine, passRijndaelINI)
                    gUseri.creeazaUser(gUseri.GetCountUseri)
                    ' Lines that fail to decrypt throw and are skipped by the empty Catch, while
                    ' lines that decrypt but parse as "invalid" are removed again, so the count
                    ' only includes usable records.
                    If gUseri.extrageInformatii(gUseri.GetCountUseri - 1, TextLine) = "invalid" Then
                        gUseri.DistrugUser(gUseri.GetCountUseri - 1)
                    End If

                Catch ex As Exception

                End Try
            End If
        Loop
        FileClose(1)   ' Close file.
        If gUseri.GetCountUseri = 0 Then Return "fisier INI gol"
        Return "fisier INI cu date corecte"
    End Function


    Private Function verificUserConectat() As String

        Dim c As New CriptareDecriptare
        If gUseri.GetUserCurent > -1 Then
            Return "gasit"
        End If
        Dim serialHD As String = c.ExtragHDD()

        ' "Eroare 1" from ExtragHDD means the disk serial could not be read, which is treated here
        ' as no match without a message; any other serial goes to cautHddCurent, whose answer Main
        ' compares with "gasit".
        If serialHD = "Eroare 1" Then
            Return "negasit"
        End If

        Return gUseri.cautHddCurent(serialHD)
    End Function

End Class
