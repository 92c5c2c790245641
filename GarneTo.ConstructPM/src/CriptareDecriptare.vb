' Converts numbers to and from strings written with a custom 64-symbol digit table, and builds an
' eight-character machine identifier from the disk. Criptare writes a Decimal in base 64 with the
' most significant digit first, and Decriptare reverses it using F64LaPuterea for place values.
' The Extrag...DinNrDecriptat helpers split a decoded number's decimal digits into two fields:
' even positions hold one field and odd positions hold the other, matching the layout Interclasare
' produces. ExtragHDD asks ApelareDll for the physical disk serial and reduces it to seven digits
' plus "0". When that fails, it falls back to the C: volume serial reduced to seven digits plus
' "1".
Imports System
Imports System.Environment
Imports System.Text
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic


Public Class CriptareDecriptare


#Region "VARIABILE"

    ''' <summary>
    ''' Digit table for base 64: the index is the digit value. It is refilled by InitializareB64 at
    ''' the start of every Criptare and Decriptare call.
    ''' </summary>
    Private b64(63) As String
    ''' <summary>
    ''' Only index 1 is used. It holds the last line read from smartHDD.txt by
    ''' ExtragFirmwareDinFisier.
    ''' </summary>
    Private Textline(4) As String
    ''' <summary>
    ''' Loop flag for the open-retry loop in ExtragFirmwareDinFisier, which resets it to False on
    ''' each call.
    ''' </summary>
    Private potCiti As Boolean = False
    Private Exista As Boolean = False
    Private contor As Integer = 0
    Private tipTim As String = ""
#End Region

#Region "DLL"

    Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" _
    (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, _
    ByVal lpParameters As String, ByVal lpDirectory As String, _
    ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' ANSI declaration used by SerialLogicHDD. The caller must pass preallocated buffers whose
    ''' sizes match the size arguments, and the serial comes back through the ByRef integer.
    ''' </summary>
    Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" _
    (ByVal lpRootPathName As String, _
               ByVal lpVolumeNameBuffer As String, _
               ByVal nVolumeNameSize As Integer, _
               ByRef lpVolumeSerialNumber As Integer, _
               ByRef lpMaximumComponentLength As Integer, _
               ByRef lpFileSystemFlags As Integer, _
               ByVal lpFileSystemNameBuffer As String, _
               ByVal nFileSystemNameSize As Integer) As Integer


    ''' <summary>
    ''' Used by ApelareDllold, which treats the returned text either as a serial or as one of the
    ''' error messages it matches.
    ''' </summary>
    Declare Function smartHddNT Lib "WindllN.dll" () As String

    Declare Function smartHdd9x Lib "Windll9.dll" () As String
#End Region

#Region "INITIALIZARI"

    ''' <summary>
    ''' The position of each symbol defines its digit value. Any change to this table changes the
    ''' meaning of every string produced earlier, so Criptare and Decriptare stay inverse only while
    ''' both use the same table.
    ''' </summary>
    Private Sub InitializareB64()
        b64(0) = "h"
        b64(1) = "9"
        b64(2) = "z"
        b64(3) = "+"
        b64(4) = "W"
        b64(5) = "o"
        b64(6) = "b"
        b64(7) = "A"
        b64(8) = "x"
        b64(9) = "0"
        b64(10) = "S"
        b64(11) = "v"
        b64(12) = "q"
        b64(13) = "J"
        b64(14) = "i"
        b64(15) = "8"
        b64(16) = "Z"
        b64(17) = "2"
        b64(18) = "e"
        b64(19) = "Y"
        b64(20) = "p"
        b64(21) = "I"
        b64(22) = "B"
        b64(23) = "7"
        b64(24) = "g"
        b64(25) = "N"
        b64(26) = "y"
        b64(27) = "F"
        b64(28) = "u"
        b64(29) = "C"
        b64(30) = "n"
        b64(31) = "6"
        b64(32) = "R"
        b64(33) = "K"
        b64(34) = "r"
        b64(35) = "M"
        b64(36) = "c"
        b64(37) = "1"
        b64(38) = "Q"
        b64(39) = "/"
        b64(40) = "w"
        b64(41) = "a"
        b64(42) = "L"
        b64(43) = "f"
        b64(44) = "X"
        b64(45) = "O"
        b64(46) = "E"
        b64(47) = "m"
        b64(48) = "H"
        b64(49) = "5"
        b64(50) = "P"
        b64(51) = "t"
        b64(52) = "D"
        b64(53) = "d"
        b64(54) = "V"
        b64(55) = "l"
        b64(56) = "4"
        b64(57) = "T"
        b64(58) = "G"
        b64(59) = "j"
        b64(60) = "s"
        b64(61) = "U"
        b64(62) = "3"
        b64(63) = "k"
    End Sub

#End Region

#Region "CRIPTARE"

    ''' <summary>
    ''' Encodes by repeated division by 64, for example with nr = 200. The first pass gives p = 8
    ''' and i = 3, the second gives p = 3 and i = 0, and the reversal yields b64(3) &amp; b64(8).
    ''' Zero or a negative nr skips the loop and returns an empty string.
    ''' </summary>
    Public Function Criptare(ByVal nr As Decimal) As String
        Dim i As Decimal
        Dim p As Integer
        Dim j As Integer
        Dim Resultat As String = ""
        Dim cadru As String = ""
        InitializareB64()
        i = nr

        While i > 0

            ' The remainder is the least significant digit, so digits collect in reverse order
            ' here and are flipped by the loop below.
            p = i Mod 64
            ' Fix truncates the quotient, because Decimal division keeps the fraction and would
            ' otherwise never reach zero cleanly.
            i = Fix(i / 64)
            Resultat = Resultat + b64(p)
        End While

        ' Reversing puts the most significant digit first, which is the order Decriptare assumes
        ' when it assigns powers of 64.
        For j = Resultat.ToString.Length - 1 To 0 Step -1
            cadru = cadru & Resultat.ToString.Substring(j, 1)
        Next j

        Return cadru
    End Function

#End Region

#Region "DECRIPTARE"

    ''' <summary>
    ''' Decodes by looking up each character's index in b64 and weighting it by 64 raised to its
    ''' distance from the right end. For example, b64(3) &amp; b64(8) gives 3*64 + 8 = 200. An empty
    ''' string returns 0.
    ''' </summary>
    Public Function Decriptare(ByVal str As String) As Decimal
        InitializareB64()
        Dim lung As Integer
        Dim i As Integer
        Dim j As Integer
        Dim PuterePozitie As Integer
        Dim Rezultat As Decimal

        lung = str.Length

        For i = 0 To lung - 1
            For j = 0 To 63
                If b64(j) = str.Substring(i, 1) Then
                    Exit For
                End If
            Next j
            PuterePozitie = lung - 1 - i
            Rezultat = Rezultat + j * F64LaPuterea(PuterePozitie)
        Next i
        Return Rezultat

    End Function

#End Region

#Region "FUNCTII AUXILIARE"

    ' Functie ce returneaza 64 la un numar dat ca parametru
    Private Function F64LaPuterea(ByVal p As Integer) As Decimal
        ' Computed by repeated multiplication in Decimal, so p = 0 or a negative p returns 1.
        ' 64^15 still fits in Decimal, but 64^16 equals 2^96 and exceeds the Decimal maximum.
        Dim i As Integer
        Dim Rezultat As Decimal = 1
        For i = 1 To p
            Rezultat = (Rezultat * 64)
        Next i
        Return Rezultat
    End Function

    ''' <summary>
    ''' Takes the characters at odd positions 1, 3, ..., 15 of the integer part's decimal text,
    ''' which is eight characters. For example, "9182736455463728" gives "12345678". Fewer than 16
    ''' digits makes Substring throw.
    ''' </summary>
    Public Function ExtragSerieDinNrDecriptat(ByVal nr As Decimal) As String
        Dim i As Integer
        Dim lung As Integer
        Dim rez As String = ""
        Dim str As String = CType(Fix(nr), String)
        lung = str.Length
        For i = 1 To 15 Step 2
            rez &= str.Substring(i, 1)
        Next i
        Return rez
    End Function

    ''' <summary>
    ''' Takes the eight characters at even positions 0 to 14, then appends every character from
    ''' position 16 on. For example, "9182736455463728" gives "98765432", and a 20-digit number
    ''' gives 12 characters. Fewer than 15 digits makes Substring throw.
    ''' </summary>
    Public Function ExtragDataMiimiZileDinNrDecriptat(ByVal nr As Decimal) As String
        Dim i As Integer
        Dim lung As Integer
        Dim primele14 As String = ""
        Dim str As String = CType(Fix(nr), String)
        lung = str.Length

        For i = 0 To 14 Step 2
            primele14 &= str.Substring(i, 1)
        Next i

        If lung > 16 Then
            For i = 16 To lung - 1
                primele14 &= str.Substring(i, 1)
            Next i
        End If
        Return primele14
    End Function
    ''' <summary>
    ''' Same extraction as ExtragDataMiimiZileDinNrDecriptat. When the text is longer than 16
    ''' digits, it also drops the final character, so a 20-digit number yields 11 characters.
    ''' </summary>
    Public Function ExtragDataMiimiZileDinNrDecriptatFaraUltimulCarac(ByVal nr As Decimal) As String
        Dim i As Integer
        Dim lung As Integer
        Dim primele14 As String = ""
        Dim str As String = CType(Fix(nr), String)
        lung = str.Length

        For i = 0 To 14 Step 2
            primele14 &= str.Substring(i, 1)
        Next i

        If lung > 16 Then
            For i = 16 To lung - 1
                primele14 &= str.Substring(i, 1)
            Next i
            primele14 = primele14.Substring(0, primele14.Length - 1)        ' elimin ultimul caracter care are ultima litera din secreta si ultima cifra din variata
        End If
        Return primele14
    End Function
    ''' <summary>
    ''' Same extraction, but drops the last four characters when the text exceeds 16 digits. For a
    ''' 20-digit number, this leaves exactly the eight even-position digits.
    ''' </summary>
    Public Function ExtragDataMiimiZileDinNrDecriptatFaraUltimile4Carac(ByVal nr As Decimal) As String
        Dim i As Integer
        Dim lung As Integer
        Dim primele14 As String = ""
        Dim str As String = CType(Fix(nr), String)
        lung = str.Length

        For i = 0 To 14 Step 2
            primele14 &= str.Substring(i, 1)
        Next i

        If lung > 16 Then
            For i = 16 To lung - 1
                primele14 &= str.Substring(i, 1)
            Next i
            primele14 = primele14.Substring(0, primele14.Length - 4)        'elimin ultimile 4 caractere
        End If
        Return primele14
    End Function

    ''' <summary>
    ''' Accepts only a number whose text is 20 characters long; any other length returns "PCKey
    ''' eronat". Working on the eight even-position digits, for example "98765432", "miimi" returns
    ''' the first three ("987"). "data" returns characters 3 to 7 reversed ("65432" becomes
    ''' "23456"). Any other DM returns an empty string.
    ''' </summary>
    Public Function ExtragDataMiimiInversatiDinNrCriptat(ByVal DM As String, ByVal nr As Decimal) As String
        Dim rez As String = ""
        If nr.ToString.Length = 20 Then
            Dim primele14 As String = ""
            primele14 = ExtragDataMiimiZileDinNrDecriptatFaraUltimile4Carac(nr)
            If DM = "data" Then
                Dim Subsir As String = primele14.Substring(3, 5)
                For i As Integer = (Subsir.Length - 1) To 0 Step -1
                    rez &= Subsir.Substring(i, 1)
                Next i
                Return rez
            ElseIf DM = "miimi" Then
                Dim val As String = primele14.Substring(0, 3)
                Return val
            Else
                Return ""
            End If

        Else
            Return "PCKey eronat"

        End If

    End Function

#End Region

#Region "EXTRAGERE FIRMWARE DISK "
    Private Function VerificPermisiuneCitireSmartHDD() As Boolean
        ' Probes readability by opening and immediately closing file number 3. Any exception,
        ' including a missing file, gives False.
        Try
            FileOpen(3, Application.StartupPath & "\smartHDD.txt", OpenMode.Input)
            FileClose(3)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    Private Function VerificPermisiuneScriereSmartHDD() As Boolean
        ' Opening in Output mode creates the file or truncates it, so a successful probe leaves
        ' smartHDD.txt empty.
        Try
            FileOpen(10, Application.StartupPath & "\smartHDD.txt", OpenMode.Output)
            FileClose(10)
        Catch ex As Exception
            MessageBox.Show("Fisierul de configurare nu poate fi accesat ! Va rugam sa reinstalati aplicatia!", "Eroare 103")
            Return False
        End Try
        Return True
    End Function

    ' nou
    Public Function ApelareDll() As String
        ' Returns the serial from HDiskInfo.GetIdeDiskInfo when the call returns nonzero. A serial
        ' of "0" or all blanks, or a zero return, gives "Exceptie". An exception thrown by the
        ' call is not caught here.
        Dim hr As Short
        Dim disk As New HDiskInfo.DiskInfo
        hr = 0
        Dim f As String

        If HDiskInfo.GetIdeDiskInfo(hr, disk, "XXXXX-XXXXX-XXXXX-XXXXX-XXXXX") <> 0 Then
            f = disk.SerialNumber
            If f = "0" OrElse f.Trim = "" Then
                Return "Exceptie"
            Else
                Return f
            End If
        Else
            Return "Exceptie"
        End If
    End Function
    ' vechi
    Public Function ApelareDllold() As String           ' VECHEA VARIANTA pentru dll pe baza firmware-ului citit din smartHDD

        ' Chooses the 9x or NT export from OSVersion.Platform. Known error texts and "sfarsit" map
        ' to "Exceptie", and any exception (for example, when the DLL cannot be loaded) maps to
        ' "DLL invalid". Otherwise it returns the trimmed text.
        Dim Se As Boolean = True
        Dim d As String
        Dim DLL As String
        If System.Environment.OSVersion.Platform = PlatformID.Win32Windows Then
            DLL = "9x"
        Else
            DLL = "nt"
        End If
        If DLL = "9x" Then
            Try
                d = smartHdd9x()
                Select Case d
                    Case "DFP_GET_VERSION failed."
                        Return "Exceptie"
                    Case "SMART Enable Command Failed."
                        Return "Exceptie"
                    Case "Identify Command Failed on Drive."
                        Return "Exceptie"
                    Case "Drive is an ATAPI device."
                        Return "Exceptie"
                    Case "Unable to open SMARTVSD."
                        Return "Exceptie"
                    Case "Unable to open physical drive."
                        Return "Exceptie"
                    Case "sfarsit"
                        Return "Exceptie"
                    Case Else
                        Return d.Trim
                End Select
            Catch
                Return "DLL invalid"
            End Try
        Else
            Try
                d = smartHddNT()
                Select Case d
                    Case "DFP_GET_VERSION failed."
                        Return "Exceptie"
                    Case "SMART Enable Command Failed."
                        Return "Exceptie"
                    Case "Identify Command Failed on Drive."
                        Return "Exceptie"
                    Case "Drive is an ATAPI device."
                        Return "Exceptie"
                    Case "Unable to open SMARTVSD."
                        Return "Exceptie"
                    Case "Unable to open physical drive."
                        Return "Exceptie"
                    Case "sfarsit"
                        Return "Exceptie"
                    Case Else
                        Return d.Trim
                End Select
            Catch ex As Exception
                Return "DLL invalid"
            End Try
        End If
    End Function


    Public Function ExtragFirmwareDinFisier() As String
        ' Retries the open until it succeeds, with no delay or limit, so the call blocks while
        ' smartHDD.txt cannot be opened.
        potCiti = False
        While potCiti = False
            Try
                FileOpen(2, Application.StartupPath & "\smartHDD.txt", OpenMode.Input)
            Catch
                Continue While
            End Try
            Exit While
        End While
        ' Every line is read, but each overwrites the last, so only the final line is classified
        ' below.
        While EOF(2) = False
            Try
                Textline(1) = LineInput(2)
            Catch
                MessageBox.Show("Datele din fisierul de configurare sunt corupte! Va rugam sa reinstalati aplicatia !", "Eroare 104")
                FileClose(2)
                Return "Serial invalid"
            End Try
        End While
        ' Known error texts and an empty last line map to "Exceptie", and anything else is
        ' returned trimmed. Each branch closes file number 2 before returning.
        Select Case Textline(1)
            Case "DFP_GET_VERSION failed."
                FileClose(2)
                Return "Exceptie"
            Case "SMART Enable Command Failed."
                FileClose(2)
                Return "Exceptie"
            Case "Identify Command Failed on Drive."
                FileClose(2)
                Return "Exceptie"
            Case "SMART Read Attr Command Failed."
                FileClose(2)
                Return "Exceptie"
            Case "SMART Read Thrsh Command Failed."
                FileClose(2)
                Return "Exceptie"
            Case "Drive is an ATAPI device."
                FileClose(2)
                Return "Exceptie"
            Case "Unable to open SMARTVSD."
                FileClose(2)
                Return "Exceptie"
            Case "Unable to open physical drive."
                FileClose(2)
                Return "Exceptie"
            Case ""
                FileClose(2)
                Return "Exceptie"
            Case Else
                FileClose(2)
                Return Trim(Textline(1))
        End Select
    End Function

    ''' <summary>
    ''' Walks SN from its last character backward, filling up to seven characters. Digits are kept
    ''' as they are. Letters are replaced by the low byte of their UTF-16 code, which for ASCII is
    ''' the character code: 65–90 and 97–99 have two digits, 100–122 have three. When fewer slots
    ''' remain, only part of a code is used. Other characters are skipped. For example, "B12" gives
    ''' "21" + "66" = "2166", which is padded to "2166000"; the trailing "0" then makes "21660000".
    ''' </summary>
    Public Function Extrag7caracDinSmart(ByVal SN As String) As String
        Dim i As Integer
        Dim Lung As Integer
        Dim Rezultat As String = ""
        Dim ch As Char
        Dim liter As Byte()
        Lung = SN.Length
        For i = Lung - 1 To 0 Step -1
            If Rezultat.Length >= 7 Then
                Exit For
            End If
            ch = CType(SN.Substring(i, 1), Char)
            liter = Encoding.Unicode.GetBytes(CType(ch, String))
            If ((liter(0) >= 48) And (liter(0) <= 57)) Then
                Rezultat = Rezultat & SN.Substring(i, 1)
            End If
            If ((liter(0) >= 65) And (liter(0) <= 90)) Then
                If (7 - Rezultat.Length) >= 2 Then
                    Rezultat = Rezultat & liter(0).ToString
                End If
                If (7 - Rezultat.Length) = 1 Then
                    Rezultat = Rezultat & liter(0).ToString.Substring(1, 1)
                End If
            End If
            If ((liter(0) >= 97) And (liter(0) <= 99)) Then
                If (7 - Rezultat.Length) >= 2 Then
                    Rezultat = Rezultat & liter(0).ToString
                End If
                If (7 - Rezultat.Length) = 1 Then
                    Rezultat = Rezultat & liter(0).ToString.Substring(1, 1)
                End If
            End If
            If ((liter(0) >= 100) And (liter(0) <= 122)) Then
                If (7 - Rezultat.Length) >= 3 Then
                    Rezultat = Rezultat & liter(0).ToString
                End If
                If (7 - Rezultat.Length) = 2 Then
                    Rezultat = Rezultat & liter(0).ToString.Substring(1, 2)
                End If
                If (7 - Rezultat.Length) = 1 Then
                    Rezultat = Rezultat & liter(0).ToString.Substring(3, 1)
                End If
            End If

        Next i
        Rezultat = returSapte(Rezultat)
        ' The trailing "0" marks an identifier derived from the disk serial, as opposed to the "1"
        ' added by Extrag7caracDinLogic.
        Rezultat = Rezultat & "0"
        Return Rezultat

    End Function

    ''' <summary>
    ''' Normalises to exactly seven characters: it pads with "0" on the right (so "2166" becomes
    ''' "2166000") or keeps the first seven.
    ''' </summary>
    Private Function returSapte(ByVal sir As String) As String
        Dim lung As Integer = sir.Length - 7
        If lung < 0 Then
            lung = 0 - lung
            Dim i1 As Integer
            For i1 = 1 To lung
                sir &= "0"
            Next
            Return sir
        ElseIf lung > 0 Then
            Dim i2 As Integer
            For i2 = 1 To lung
                sir = sir.Substring(0, 7)
            Next i2
            Return sir
        ElseIf lung = 0 Then
            Return sir
        End If
        Return sir
    End Function

#End Region

#Region "Extragere serial HDD - HIBRID "
    ''' <summary>
    ''' Reads the serial of volume C:\. The API's return value is not checked, so the result is
    ''' whatever VolumeSerial holds afterward, which is 0 if nothing was written. A serial with its
    ''' high bit set comes back negative, because the out parameter is a signed Integer.
    ''' </summary>
    Public Function SerialLogicHDD() As Long
        Dim VolumeNameBuff As String = Space(255)
        Dim VolumeSerial As Integer
        Dim MaxFilenameLen As Integer
        Dim fsFlags As Integer
        Dim fsInfoBuff As String = Space(255)
        Dim driveName As String = "C:\"
        GetVolumeInformation(driveName, VolumeNameBuff, 255, VolumeSerial, _
        MaxFilenameLen, fsFlags, fsInfoBuff, 255)
        Return VolumeSerial
    End Function

    ''' <summary>
    ''' Empty input gives "SN invalid". Inputs of 1 to 6 characters are left-padded with "9" to
    ''' seven. It then collects digit characters from the end, so they come out reversed, and
    ''' requires exactly seven of them. For example, "12345" becomes "9912345", then "5432199", then
    ''' "54321991". "-123456" yields only six digits, because the minus sign is skipped, so it gives
    ''' "SN invalid".
    ''' </summary>
    Public Function Extrag7caracDinLogic(ByVal SN As String) As String
        Dim Lung As Integer
        Dim Rezultat As String = ""
        Dim i1 As Integer
        Dim ch As Char
        Dim i As Integer
        Dim liter As Byte()
        Lung = SN.Length
        If Lung = 0 Then
            Return "SN invalid"
        End If
        If (Lung >= 1) AndAlso (Lung <= 6) Then
            For i1 = 1 To 7 - Lung
                SN = "9" & SN
            Next i1
        End If
        Lung = SN.Length
        For i = Lung - 1 To 0 Step -1
            If Rezultat.Length >= 7 Then
                Exit For
            End If
            ch = CType(SN.Substring(i, 1), Char)
            liter = Encoding.Unicode.GetBytes(CType(ch, String))
            If ((liter(0) >= 48) And (liter(0) <= 57)) Then
                Rezultat = Rezultat & SN.Substring(i, 1)
            End If
        Next i
        If Rezultat.Length = 7 Then
            ' The trailing "1" marks an identifier taken from the volume serial.
            Rezultat = Rezultat & "1"
            Return Rezultat
        Else
            Return "SN invalid"
        End If
    End Function


    ''' <summary>
    ''' Positional sum where each character is weighted by 16 raised to its distance from the right
    ''' end. For example, "1F" gives 1*16 + 15 = 31. Uppercase A–F map to 10–15, and every other
    ''' character is converted with CType to Integer.
    ''' </summary>
    Public Function Hex2Dec(ByVal Hex As String) As Integer
        Dim I As Integer
        Dim LengthHex As Integer
        Dim DecConv As Integer
        Dim Dig As String
        Dim Dec As Integer
        LengthHex = Hex.Length()

        For I = 0 To LengthHex - 1
            Dec = 0
            Dig = Hex.Substring(I, 1)
            Select Case Dig
                Case "A"
                    Dec = 10
                Case "B"
                    Dec = 11
                Case "C"
                    Dec = 12
                Case "D"
                    Dec = 13
                Case "E"
                    Dec = 14
                Case "F"
                    Dec = 15
            End Select
            If Dec > 9 Then
                DecConv = DecConv + Dec * CInt(16 ^ (LengthHex - 1 - I))
            Else
                Dec = CType(Dig, Integer)
                DecConv = DecConv + Dec * CInt(16 ^ (LengthHex - 1 - I))
            End If
        Next

        Hex2Dec = DecConv
    End Function

    ''' <summary>
    ''' Alternates each digit of data with the character at the same index of serialH, then parses
    ''' the result as a Decimal. For example, 98765432 with "12345678" gives 9182736455463728, which
    ''' the Extrag...DinNrDecriptat helpers split back apart. serialH must be at least as long as
    ''' data's digit count.
    ''' </summary>
    Public Function Interclasare(ByVal data As Integer, ByVal serialH As String) As Decimal
        Dim I As Integer
        Dim DataAnul As String = ""
        Dim DataCateCaractere As String = data.ToString
        For I = 0 To CType(DataCateCaractere.Length - 1, Integer)
            DataAnul = DataAnul & DataCateCaractere.Substring(I, 1) & serialH.Substring(I, 1)
        Next I
        Return CType(DataAnul, Decimal)

    End Function


    ''' <summary>
    ''' Returns eight characters ending in "0" for a disk serial, or ending in "1" for a volume
    ''' serial. It can also return "SN invalid" from the fallback, or "Eroare 1" when the serial
    ''' lookup reports "DLL invalid".
    ''' </summary>
    Public Function ExtragHDD() As String           ' NOUA VERSIUNE HIBRID

        Dim SerialSmart As String
        Dim SerialLogic As String
        Dim SerieH As String

        Dim rezultatSmart As String = ApelareDll()

        If rezultatSmart <> "DLL invalid" Then
            If rezultatSmart = "Exceptie" Then
                SerieH = "Exceptie"
            Else
                SerieH = rezultatSmart
            End If
        Else
            Return "Eroare 1"
        End If


        ' Any "Exceptie" from the disk lookup switches to the volume-serial path rather than
        ' failing.
        If SerieH <> "Exceptie" Then
            SerialSmart = Extrag7caracDinSmart(SerieH)
            Return SerialSmart
        Else
            SerialLogic = Me.SerialLogicHDD.ToString
            SerialSmart = Extrag7caracDinLogic(SerialLogic)
            Return SerialSmart
        End If
    End Function

#End Region

End Class
