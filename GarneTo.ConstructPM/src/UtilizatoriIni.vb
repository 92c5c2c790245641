' Keeps up to 101 user records in fixed slots numbered 0 to 100, inside one shared instance, and
' moves them to and from an encrypted text file. extrageInformatii parses a "??"-separated line
' into a slot that creeazaUser must have filled first. cumulareInformatii rebuilds a slot into the
' same 14-field order, and salvezINI encrypts each record with criptareInf and writes one hex line
' per slot. cautHddCurent marks the slot that matches a disk serial as current, GetUserCurent
' finds that slot, and propagareInINI copies its shared settings to the other slots. The indexed
' properties read and write the slot's Utilizator directly, so each one needs an occupied slot.
Imports System.Text

Public Class UtilizatoriIni
    ''' <summary>
    ''' Created lazily by GetInstance; the private constructor means no other instance can be made.
    ''' </summary>
    Private Shared m_Instance As UtilizatoriIni
    ''' <summary>
    ''' An upper bound of 100 gives 101 slots, indices 0 to 100, which every loop in the class
    ''' covers; a slot holding Nothing counts as free.
    ''' </summary>
    Private arrUser(100) As Utilizator

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Creates the instance on the first call and returns the same object on every later call.
    ''' </summary>
    Public Shared Function GetInstance() As UtilizatoriIni
        If m_Instance Is Nothing Then
            m_Instance = New UtilizatoriIni
        End If
        Return m_Instance
    End Function

    ''' <summary>
    ''' Replaces whatever is in slot i with a new empty Utilizator; this must come before
    ''' extrageInformatii or any property access on that slot, which fail on Nothing.
    ''' </summary>
    Public Sub creeazaUser(ByVal i As Integer)
        arrUser(i) = New Utilizator
    End Sub

    Public Sub distrugUser(ByVal i As Integer)
        arrUser(i) = Nothing
    End Sub

    ''' <summary>
    ''' Empties all 101 slots.
    ''' </summary>
    Public Sub DistrugUseri()
        Dim i As Integer
        For i = 0 To 100
            arrUser(i) = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Returns the index of the first empty slot, which equals the number of users only while slots
    ''' are filled contiguously from 0; with slots 0, 1 and 5 filled it returns 2.
    ''' </summary>
    Public Function GetCountUseri() As Integer
        Dim i As Integer
        For i = 0 To 100
            If IsNothing(arrUser(i)) Then
                Return i
            End If
        Next
    End Function

    ''' <summary>
    ''' Scans from slot 0, skipping empty slots, and returns the lowest index whose record has
    ''' UserCurent set, or -1 when no record is marked.
    ''' </summary>
    Public Function GetUserCurent() As Integer
        Dim i As Integer
        For i = 0 To 100
            If Not IsNothing(arrUser(i)) Then
                If arrUser(i).UserCurent Then Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Parses one decrypted record inf into slot i and returns "valid" or "invalid". Field k is the
    ''' text between the (k-1)th and kth "??", so for "ab??cd??" pos goes from 0 to 4 to 8 and the
    ''' fields are "ab" and "cd". Text after the last "??" is ignored, and fields with no separator
    ''' of their own keep their old values.
    ''' </summary>
    Public Function extrageInformatii(ByVal i As Integer, ByVal inf As String) As String
        Dim pos As Integer = 0
        Dim posfinal As Integer = 0
        Dim nr As Integer = 0
        Dim sir As String
        Dim poz As Integer
        ' The first pass only counts separators, so fewer than five "??" rejects the record before
        ' anything in the slot changes.
        While pos < inf.Length - 1
            poz = inf.Substring(pos, inf.Length - pos).IndexOf("??")
            If poz > -1 Then
                nr += 1
                pos = pos + poz + 2
            Else
                Exit While
            End If
        End While
        If nr < 5 Then
            Return "invalid"
        End If
        pos = 0
        nr = 0
        ' Any exception in this pass, such as a slot still holding Nothing or a segment that will
        ' not convert to Decimal, Boolean or Integer, yields "invalid"; fields parsed before the
        ' failure stay written to the slot.
        Try
            While pos < inf.Length - 1
                poz = inf.Substring(pos, inf.Length - pos).IndexOf("??")
                If poz > -1 Then
                    nr = nr + 1
                    If nr = 1 Then
                        ' Field 1 goes to the default property SerialHDD, and an empty serial
                        ' rejects the record.
                        Me(i) = inf.Substring(pos, poz)
                        If Me(i) = "" Then Return "invalid"
                    End If
                    If nr = 2 Then
                        CaleaBDserver(i) = inf.Substring(pos, poz)
                    End If
                    If nr = 3 Then
                        sir = inf.Substring(pos, poz)
                        ' A date value that lacks the current SeparatorZecimal is first run
                        ' through ModificareSeparatorZecimal before the implicit conversion to
                        ' Decimal; otherwise the text is converted as it is. Fields 4, 5, 6 and 11
                        ' follow the same rule.
                        If sir.IndexOf(PMClase.Utils.SeparatorZecimal) = -1 Then
                            DataCurenta(i) = PMClase.Utils.ModificareSeparatorZecimal(sir)
                        Else
                            DataCurenta(i) = inf.Substring(pos, poz)
                        End If
                    End If
                    If nr = 4 Then
                        sir = inf.Substring(pos, poz)
                        If sir.IndexOf(PMClase.Utils.SeparatorZecimal) = -1 Then
                            DataStart(i) = PMClase.Utils.ModificareSeparatorZecimal(sir)
                        Else
                            DataStart(i) = inf.Substring(pos, poz)
                        End If
                    End If
                    If nr = 5 Then
                        sir = inf.Substring(pos, poz)
                        If sir.IndexOf(PMClase.Utils.SeparatorZecimal) = -1 Then
                            DataFinish(i) = PMClase.Utils.ModificareSeparatorZecimal(sir)
                        Else
                            DataFinish(i) = inf.Substring(pos, poz)
                        End If
                    End If
                    If nr = 6 Then
                        sir = inf.Substring(pos, poz)
                        If sir.IndexOf(PMClase.Utils.SeparatorZecimal) = -1 Then
                            DataAbonamentCC(i) = PMClase.Utils.ModificareSeparatorZecimal(sir)
                        Else
                            DataAbonamentCC(i) = inf.Substring(pos, poz)
                        End If
                    End If
                    If nr = 7 Then VariantaApp(i) = inf.Substring(pos, poz)
                    If nr = 8 Then
                        DemoApp(i) = inf.Substring(pos, poz)
                        ' A record whose demo flag differs from the running mode in
                        ' frmPrincipal.demo is rejected, and fields 9 to 14 are then not read.
                        If DemoApp(i) <> frmPrincipal.demo Then Return "invalid"
                    End If
                    If nr = 9 Then NumeUser(i) = inf.Substring(pos, poz)
                    If nr = 10 Then UserWin(i) = inf.Substring(pos, poz)
                    If nr = 11 Then
                        sir = inf.Substring(pos, poz)
                        If sir.IndexOf(PMClase.Utils.SeparatorZecimal) = -1 Then
                            DataAbonamentPM(i) = PMClase.Utils.ModificareSeparatorZecimal(sir)
                        Else
                            DataAbonamentPM(i) = inf.Substring(pos, poz)
                        End If
                    End If
                    If nr = 12 Then
                        TipModConectare(i) = inf.Substring(pos, poz)
                    End If
                    If nr = 13 Then CaleaBDserverDeconectat(i) = inf.Substring(pos, poz)
                    If nr = 14 Then
                        CaleaPM(i) = inf.Substring(pos, poz)
                    End If
                    ' Moves past the segment and its two separator characters.
                    pos = pos + poz + 2
                Else
                    Exit While
                End If
            End While
        Catch
            Return "invalid"
        End Try
        Return "valid"
    End Function

    ''' <summary>
    ''' Marks only the first slot whose SerialHDD matches as current and fills its empty paths with
    ''' "nedefinit"; the UserCurent flags of other slots are left unchanged. Returns "gasit" on a
    ''' match and "negasit" otherwise.
    ''' </summary>
    Public Function cautHddCurent(ByVal serialHdd As String) As String
        Dim i As Integer
        For i = 0 To 100
            If Not IsNothing(arrUser(i)) AndAlso arrUser(i).SerialHDD = serialHdd Then
                arrUser(i).UserCurent = True
                If arrUser(i).CaleaBDserver = "" Then
                    arrUser(i).CaleaBDserver = "nedefinit"
                End If
                If arrUser(i).CaleaPM = "" Then
                    arrUser(i).CaleaPM = "nedefinit"
                End If
                Return "gasit"
            End If
        Next
        Return "negasit"
    End Function

    ''' <summary>
    ''' Copies the shared settings of slot i to every other occupied slot, while SerialHDD,
    ''' NumeUser, UserWin, TipModConectare and UserCurent stay per slot. Slot i must be occupied.
    ''' </summary>
    Public Sub propagareInINI(ByVal i As Integer)
        Dim k As Integer
        For k = 0 To 100
            If Not IsNothing(arrUser(k)) Then
                If i <> k Then
                    arrUser(k).CaleaBDserver = arrUser(i).CaleaBDserver
                    arrUser(k).DataStart = arrUser(i).DataStart
                    arrUser(k).DataCurenta = arrUser(i).DataCurenta
                    arrUser(k).DataFinish = arrUser(i).DataFinish
                    arrUser(k).DataAbonamentCC = arrUser(i).DataAbonamentCC
                    arrUser(k).VariantaApp = arrUser(i).VariantaApp
                    arrUser(k).DemoApp = arrUser(i).DemoApp
                    arrUser(k).DataAbonamentPM = arrUser(i).DataAbonamentPM
                    arrUser(k).CaleaBDserverDeconectat = arrUser(i).CaleaBDserverDeconectat
                    arrUser(k).CaleaPM = arrUser(i).CaleaPM
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rewrites the whole file: OpenMode.Output truncates it, then each written slot becomes one
    ''' encrypted line.
    ''' </summary>
    Public Sub salvezINI()
        Dim parola As String = "ENCRYPTION_PASSWORD_PLACEHOLDER"
        Dim cale As String
        ' The file sits in the parent of the startup folder: StartupPath C:\App\bin gives
        ' C:\App\Ini.is, or C:\App\IniTrial.is when frmPrincipal.demo is True.
        cale = System.Windows.Forms.Application.StartupPath.Substring(0, System.Windows.Forms.Application.StartupPath.LastIndexOf("\")) & IIf(frmPrincipal.demo, "\IniTrial.is", "\Ini.is")
        FileOpen(1, cale, OpenMode.Output)
        Dim k As Integer
        Dim inf As String
        For k = 0 To 100
            ' Slots whose NumeUser is "registrii" are left out of the file.
            If Not IsNothing(arrUser(k)) AndAlso NumeUser(k) <> "registrii" Then
                inf = cumulareInformatii(k)
                PrintLine(1, criptareInf(inf, parola))
            End If
        Next
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Encrypts the UTF-16 bytes of inf with the UTF-16 bytes of pass through CRijndael.EncryptData
    ''' and returns the result as hex text.
    ''' </summary>
    Public Function criptareInf(ByVal inf As String, ByVal pass As String) As String
        Dim REZ As String = ""
        Dim A() As Byte
        Dim C() As Byte
        Dim B() As Byte

        'cea cu care criptam
        Dim C2 As New CRijndael

        A = Encoding.Unicode.GetBytes(inf)
        C = Encoding.Unicode.GetBytes(pass)

        B = C2.EncryptData(A, C)

        ' Each byte becomes exactly two uppercase hex digits, so 10 gives "0A" and 255 gives "FF",
        ' and the output has twice as many characters as B has bytes.
        For k As Integer = 0 To UBound(B)
            REZ = REZ & Right("0" & Hex(B(k)), 2)
        Next

        Return REZ
    End Function

    ''' <summary>
    ''' Builds the record in the 14-field order that extrageInformatii reads, each field followed by
    ''' "??", so the result always has 14 separators. Unset values are replaced by defaults so that
    ''' later fields never come out empty.
    ''' </summary>
    Public Function cumulareInformatii(ByVal i As Integer) As String
        Dim info As String
        info = Me(i) & "??"
        If CaleaBDserver(i) = "" Then
            info = info & "nedefinit??"
        Else
            info = info & CaleaBDserver(i) & "??"
        End If
        info = info & DataCurenta(i) & "??"
        ' Only the text of DataStart decides whether both DataStart and DataFinish pass through
        ' ModificareSeparatorZecimal; DataCurenta is written unchanged.
        If DataStart(i).ToString.IndexOf(PMClase.Utils.SeparatorZecimal) = -1 Then
            info = info & PMClase.Utils.ModificareSeparatorZecimal(DataStart(i).ToString) & "??"
            info = info & PMClase.Utils.ModificareSeparatorZecimal(DataFinish(i).ToString) & "??"
        Else
            info = info & DataStart(i) & "??"
            info = info & DataFinish(i) & "??"
        End If
        If DataAbonamentCC(i) = 0 Then
            info = info & "0??"
        Else
            info = info & DataAbonamentCC(i) & "??"
        End If
        If VariantaApp(i) = "" Then
            info = info & "necunoscuta??"
        Else
            info = info & VariantaApp(i) & "??"
        End If
        info = info & DemoApp(i) & "??"
        If NumeUser(i) = "" Then
            info = info & "necunoscut??"
        Else
            info = info & NumeUser(i) & "??"
        End If
        If UserWin(i) = "" Then
            ' An empty Windows user name is filled from the account running the program.
            info = info & Environment.UserName & "??"
        Else
            info = info & UserWin(i) & "??"
        End If
        If DataAbonamentPM(i) = 0 Then
            ' An unset subscription date is written as the OLE Automation serial of 1 January
            ' 2000, whose whole part is 36526.
            info = info & Fix(#1/1/2000#.ToOADate) & "??"
        Else
            info = info & DataAbonamentPM(i) & "??"
        End If
        ' A connection mode of 0 is saved as 2.
        If TipModConectare(i) = 0 Then
            info = info & "2??"
        Else
            info = info & TipModConectare(i) & "??"
        End If
        If CaleaBDserverDeconectat(i) = "" Then
            info = info & "nedefinit??"
        Else
            info = info & CaleaBDserverDeconectat(i) & "??"
        End If
        If CaleaPM(i) = "" Then
            info = info & "nedefinit??"
        Else
            info = info & CaleaPM(i) & "??"
        End If
        Return info
    End Function

    ''' <summary>
    ''' This is the default property, so Me(i) in this class and obj(i) outside it read or write the
    ''' slot's SerialHDD. Like every indexed property here, it throws on an empty slot or on an
    ''' index outside 0 to 100.
    ''' </summary>
    Default Public Property SerialHDD(ByVal i As Integer) As String
        Get
            Return arrUser(i).SerialHDD
        End Get
        Set(ByVal Value As String)
            arrUser(i).SerialHDD = Value
        End Set
    End Property

    Public Property CaleaBDserver(ByVal i As Integer) As String
        Get
            Return arrUser(i).CaleaBDserver
        End Get
        Set(ByVal Value As String)
            arrUser(i).CaleaBDserver = Value
        End Set
    End Property

    Public Property DataCurenta(ByVal i As Integer) As Decimal
        Get
            Return arrUser(i).DataCurenta
        End Get
        Set(ByVal Value As Decimal)
            arrUser(i).DataCurenta = Value
        End Set
    End Property

    Public Property DataStart(ByVal i As Integer) As Decimal
        Get
            Return arrUser(i).DataStart
        End Get
        Set(ByVal Value As Decimal)
            arrUser(i).DataStart = Value
        End Set
    End Property

    Public Property DataFinish(ByVal i As Integer) As Decimal
        Get
            Return arrUser(i).DataFinish
        End Get
        Set(ByVal Value As Decimal)
            arrUser(i).DataFinish = Value
        End Set
    End Property

    Public Property DataAbonamentCC(ByVal i As Integer) As Decimal
        Get
            Return arrUser(i).DataAbonamentCC
        End Get
        Set(ByVal Value As Decimal)
            arrUser(i).DataAbonamentCC = Value
        End Set
    End Property

    Public Property DemoApp(ByVal i As Integer) As Boolean
        Get
            Return arrUser(i).DemoApp
        End Get
        Set(ByVal Value As Boolean)
            arrUser(i).DemoApp = Value
        End Set
    End Property

    Public Property VariantaApp(ByVal i As Integer) As String
        Get
            Return arrUser(i).VariantaApp
        End Get
        Set(ByVal Value As String)
            arrUser(i).VariantaApp = Value
        End Set
    End Property

    Public Property NumeUser(ByVal i As Integer) As String
        Get
            Return arrUser(i).NumeUser
        End Get
        Set(ByVal Value As String)
            arrUser(i).NumeUser = Value
        End Set
    End Property

    Public Property UserWin(ByVal i As Integer) As String
        Get
            Return arrUser(i).UserWin
        End Get
        Set(ByVal Value As String)
            arrUser(i).UserWin = Value
        End Set
    End Property

    Public Property DataAbonamentPM(ByVal i As Integer) As Decimal
        Get
            Return arrUser(i).DataAbonamentPM
        End Get
        Set(ByVal Value As Decimal)
            arrUser(i).DataAbonamentPM = Value
        End Set
    End Property

    Public Property TipModConectare(ByVal i As Integer) As Integer
        Get
            Return arrUser(i).TipModConectare
        End Get
        Set(ByVal Value As Integer)
            arrUser(i).TipModConectare = Value
        End Set
    End Property

    Public Property CaleaBDserverDeconectat(ByVal i As Integer) As String
        Get
            Return arrUser(i).CaleaBDserverDeconectat
        End Get
        Set(ByVal Value As String)
            arrUser(i).CaleaBDserverDeconectat = Value
        End Set
    End Property

    Public Property CaleaPM(ByVal i As Integer) As String
        Get
            Return arrUser(i).CaleaPM
        End Get
        Set(ByVal Value As String)
            arrUser(i).CaleaPM = Value
        End Set
    End Property

    Public Property UserCurent(ByVal i As Integer) As Boolean
        Get
            Return arrUser(i).UserCurent
        End Get
        Set(ByVal Value As Boolean)
            arrUser(i).UserCurent = Value
        End Set
    End Property
End Class
