' Reads, writes, lists and deletes values in the current user's registry under the fixed root
' paths held in the constants below. Each shared accessor builds a full key path by appending a
' caller-supplied subfolder to one of those roots, then opens the key, works on it and closes it.
' Reads report a missing key as noRegistryString, creating that key along the way, and report a
' missing value as noValueString. The listing properties return snapshot objects whose Valoare
' setter writes straight back through the matching indexed property, using the stored Locatie as
' the subfolder.
Imports Microsoft.Win32

Public Class clsFormatareCheckBox

    ''' <summary>
    ''' Root that regKey_GarneTo_Value and the DevizD members build on; every path here is resolved
    ''' under HKEY_CURRENT_USER, since each access goes through Registry.CurrentUser.
    ''' </summary>
    Public Const _caleAbsoluta_RegistruGarneTo = "Software\GarneTo"
    ''' <summary>
    ''' Used as a complete path, not joined to _caleAbsoluta_RegistruGarneTo, by regKeyGarnetoValue
    ''' and GetValoriRegistri_ISCM; the subfolder given to them is appended with no separator, so it
    ''' must be empty or start with a backslash.
    ''' </summary>
    Public Const _caleRegistruISCM2009 = "Software\GarneTo\ISCM_3.9\Optiuni de configurare"
    ''' <summary>
    ''' Read only by regKeyUninstallValue, which takes no subfolder.
    ''' </summary>
    Public Const _caleRegistruISCM2009Uninstall = "Software\GarneTo\ISCM_3.9\Uninstall"
    ''' <summary>
    ''' The relative paths start with a backslash so they can be appended directly to
    ''' _caleAbsoluta_RegistruGarneTo.
    ''' </summary>
    Private Const _caleRelativa_RegistruDevizD = "\ISDP\Optiuni de configurare"
    Private Const _caleRegistruISCPUninstall = "\ISDP\Uninstall"

    Private Shared _caleDBSQLServer As String = ""

    ''' <summary>
    ''' Snapshot of one value listed by GetValoriRegistri_ISCM. Locatie holds the subfolder it was
    ''' read from, not the full path, so it can be handed back unchanged to regKeyGarnetoValue.
    ''' </summary>
    Public Class ValoriRegistri_ISCM
        Private _locatie As String = ""
        Private _nume As String = ""
        Private _tip As RegistryValueKind
        Private _valoare As Object

        ''' <summary>
        ''' Only stores the arguments; nothing reaches the registry until Valoare is assigned.
        ''' </summary>
        Public Sub New(ByVal locatie As String, ByVal nume As String, _
                       ByVal tip As RegistryValueKind, ByVal valoare As Object)

            _nume = nume
            _tip = tip
            _valoare = valoare
            _locatie = locatie

        End Sub

        Public ReadOnly Property Locatie() As String
            Get
                Return _locatie
            End Get
        End Property

        Public ReadOnly Property Nume() As String
            Get
                Return _nume
            End Get
        End Property

        Public ReadOnly Property Tip() As RegistryValueKind
            Get
                Return _tip
            End Get
        End Property

        Public Property Valoare() As Object
            Get
                Return _valoare
            End Get
            Set(ByVal Value As Object)
                _valoare = Value
                ' The cached value changes first, so if this write throws, _valoare already holds
                ' the new value. Tip is not passed along: SetValue without a kind infers it from
                ' the runtime type, so an Int32 is stored as DWord and a String as String,
                ' whatever kind was originally read.
                regKeyGarnetoValue(_locatie, _nume) = _valoare
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same shape as ValoriRegistri_ISCM, but Locatie is a subfolder under
    ''' _caleAbsoluta_RegistruGarneTo joined with _caleRelativa_RegistruDevizD, and writes go
    ''' through regKey_DevizD_Value.
    ''' </summary>
    Public Class ValoriRegistri_DevizD
        Private _locatie As String = ""
        Private _nume As String = ""
        Private _tip As RegistryValueKind
        Private _valoare As Object

        Public Sub New(ByVal locatie As String, ByVal nume As String, _
                       ByVal tip As RegistryValueKind, ByVal valoare As Object)

            _nume = nume
            _tip = tip
            _valoare = valoare
            _locatie = locatie

        End Sub

        Public ReadOnly Property Locatie() As String
            Get
                Return _locatie
            End Get
        End Property

        Public ReadOnly Property Nume() As String
            Get
                Return _nume
            End Get
        End Property

        Public ReadOnly Property Tip() As RegistryValueKind
            Get
                Return _tip
            End Get
        End Property

        Public Property Valoare() As Object
            Get
                Return _valoare
            End Get
            Set(ByVal Value As Object)
                _valoare = Value
                ' Written back with the same ordering and kind inference as
                ' ValoriRegistri_ISCM.Valoare.
                regKey_DevizD_Value(_locatie, _nume) = _valoare
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Names one child key found by GetSubKeyRegistri_DevizD; Locatie is that child's path relative
    ''' to the DevizD root, ready to pass as subFolder to the other DevizD members, while Nume is
    ''' the child's own name.
    ''' </summary>
    Public Class subKeyRegistri_DevizD
        Private _locatie As String = ""
        Private _nume As String = ""

        Public ReadOnly Property Locatie() As String
            Get
                Return _locatie
            End Get
        End Property

        Public ReadOnly Property Nume() As String
            Get
                Return _nume
            End Get
        End Property

        Public Sub New(ByVal locatie As String, ByVal nume As String)
            _nume = nume
            _locatie = locatie
        End Sub

    End Class

    ''' <summary>
    ''' Returned by the getters when the key exists but the named value does not; a stored string
    ''' value equal to this text cannot be told apart from a missing value.
    ''' </summary>
    Public Shared ReadOnly Property noValueString() As String
        Get
            Return "novalue"
        End Get
    End Property

    ''' <summary>
    ''' Returned when the key itself was missing; the getter creates the empty key before returning,
    ''' so a second read of the same name yields noValueString instead.
    ''' </summary>
    Public Shared ReadOnly Property noRegistryString() As String
        Get
            Return "noreg"
        End Get
    End Property

    ''' <summary>
    ''' Indexed by subfolder and value name. A read returns the stored object or one of the two
    ''' sentinel strings, so callers must compare against noRegistryString and noValueString before
    ''' casting. A write creates the key when needed and then stores Value.
    ''' </summary>
    Public Shared Property regKey_DevizD_Value(ByVal subFolder As String, ByVal name As String) As Object
        Get
            Dim chei As RegistryKey
            ' subFolder is appended with no separator, so it must be empty or start with a
            ' backslash. For example, "\Grid" gives "Software\GarneTo\ISDP\Optiuni de
            ' configurare\Grid".
            Dim caleRegistru As String = _caleAbsoluta_RegistruGarneTo & _caleRelativa_RegistruDevizD & subFolder
            chei = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If chei Is Nothing Then
                'cheia nu exista, o creez
                chei = Registry.CurrentUser.CreateSubKey(caleRegistru)
                ' CreateSubKey also creates any missing parent keys, so a read on a fresh profile
                ' builds the whole path; the new key is closed at once with no value written.
                chei.Close()
                Return noRegistryString
            Else
                ' The default argument makes GetValue return noValueString instead of Nothing when
                ' name is absent.
                Dim valoare As Object = chei.GetValue(name, noValueString)
                chei.Close()
                Return valoare
            End If
        End Get
        Set(ByVal Value As Object)
            Dim chei As RegistryKey
            Dim caleRegistru As String = _caleAbsoluta_RegistruGarneTo & _caleRelativa_RegistruDevizD & subFolder
            ' When OpenSubKey finds nothing, CreateSubKey makes the key and its parents and
            ' returns it open for writing, so the SetValue below gets a writable handle unless
            ' creation threw.
            chei = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If chei Is Nothing Then
                Try
                    'cheia nu exista, o creez
                    chei = Registry.CurrentUser.CreateSubKey(caleRegistru)
                Catch ex As Exception
                    If Not chei Is Nothing Then chei.Close()
                    ' Creation failures are rethrown as a plain Exception whose message is a fixed
                    ' text followed by the original message.
                    Throw New Exception("NU se poate crea in registrii Windows." & vbCrLf & _
                    "Aplicatia nu poate continua." & vbCrLf & vbCrLf & vbCrLf & ex.Message, ex.InnerException)
                End Try
            End If
            Try
                ' Overwrites any existing value of this name; because no kind is given, the stored
                ' kind follows Value's .NET type.
                chei.SetValue(name, Value)
            Catch ex As Exception
                chei.Close()
                Throw New Exception("NU se poate scrie in registrii Windows." & vbCrLf & _
                "Aplicatia nu poate continua." & vbCrLf & vbCrLf & vbCrLf & ex.Message, ex.InnerException)
            End Try
            chei.Close()
        End Set
    End Property

    ''' <summary>
    ''' Same read and write behaviour as regKey_DevizD_Value, but rooted at _caleRegistruISCM2009;
    ''' ValoriRegistri_ISCM.Valoare writes through this property.
    ''' </summary>
    Public Shared Property regKeyGarnetoValue(ByVal subFolder As String, ByVal name As String) As Object
        Get
            Dim chei As RegistryKey
            Dim caleRegistru As String = _caleRegistruISCM2009 & subFolder
            chei = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If chei Is Nothing Then
                'cheia nu exista, o creez
                chei = Registry.CurrentUser.CreateSubKey(caleRegistru)
                chei.Close()
                Return noRegistryString
            Else
                Dim valoare As Object = chei.GetValue(name, noValueString)
                chei.Close()
                Return valoare
            End If
        End Get
        Set(ByVal Value As Object)
            Dim chei As RegistryKey
            Dim caleRegistru As String = _caleRegistruISCM2009 & subFolder
            chei = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If chei Is Nothing Then
                Try
                    'cheia nu exista, o creez
                    chei = Registry.CurrentUser.CreateSubKey(caleRegistru)
                Catch ex As Exception
                    If Not chei Is Nothing Then chei.Close()
                    Throw New Exception("NU se poate scrie in registrii Windows." & vbCrLf & _
                    "Aplicatia nu poate continua." & vbCrLf & vbCrLf & vbCrLf & ex.Message, ex.InnerException)
                End Try
            End If
            Try
                chei.SetValue(name, Value)
            Catch ex As Exception
                chei.Close()
                Throw New Exception("NU se poate scrie in registrii Windows." & vbCrLf & _
                "Aplicatia nu poate continua." & vbCrLf & vbCrLf & vbCrLf & ex.Message, ex.InnerException)
            End Try
            chei.Close()
        End Set
    End Property

    ''' <summary>
    ''' Read-only lookup in the fixed key _caleRegistruISCM2009Uninstall. As with the other getters,
    ''' a missing key is created empty and reported as noRegistryString, so even a pure read can
    ''' change the registry.
    ''' </summary>
    Public Shared ReadOnly Property regKeyUninstallValue(ByVal name As String) As Object
        Get
            Dim chei As RegistryKey
            Dim caleRegistru As String = _caleRegistruISCM2009Uninstall
            chei = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If chei Is Nothing Then
                'cheia nu exista, o creez
                chei = Registry.CurrentUser.CreateSubKey(caleRegistru)
                chei.Close()
                Return noRegistryString
            Else
                Dim valoare As Object = chei.GetValue(name, noValueString)
                chei.Close()
                Return valoare
            End If
        End Get
    End Property

    ''' <summary>
    ''' Works directly under _caleAbsoluta_RegistruGarneTo, so passing the text of
    ''' _caleRelativa_RegistruDevizD as subFolder reaches the same key as regKey_DevizD_Value with
    ''' an empty subFolder.
    ''' </summary>
    Public Shared Property regKey_GarneTo_Value(ByVal subFolder As String, ByVal name As String) As Object
        Get
            Dim chei As RegistryKey
            ' subFolder is appended straight to "Software\GarneTo", so it must be empty or
            ' start with a backslash.
            Dim caleRegistru As String = _caleAbsoluta_RegistruGarneTo & subFolder
            chei = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If chei Is Nothing Then
                'cheia nu exista, o creez
                chei = Registry.CurrentUser.CreateSubKey(caleRegistru)
                chei.Close()
                Return noRegistryString
            Else
                Dim valoare As Object = chei.GetValue(name, noValueString)
                chei.Close()
                Return valoare
            End If
        End Get
        Set(ByVal Value As Object)
            Dim chei As RegistryKey
            Dim caleRegistru As String = _caleAbsoluta_RegistruGarneTo & subFolder
            chei = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If chei Is Nothing Then
                Try
                    'cheia nu exista, o creez
                    chei = Registry.CurrentUser.CreateSubKey(caleRegistru)
                Catch ex As Exception
                    If Not chei Is Nothing Then chei.Close()
                    Throw New Exception("NU se poate scrie in registrii Windows." & vbCrLf & _
                    "Aplicatia nu poate continua." & vbCrLf & vbCrLf & vbCrLf & ex.Message, ex.InnerException)
                End Try
            End If
            Try
                chei.SetValue(name, Value)
            Catch ex As Exception
                chei.Close()
                Throw New Exception("NU se poate scrie in registrii Windows." & vbCrLf & _
                "Aplicatia nu poate continua." & vbCrLf & vbCrLf & vbCrLf & ex.Message, ex.InnerException)
            End Try
            chei.Close()
        End Set
    End Property

    ''' <summary>
    ''' Read-only counterpart of regKeyUninstallValue for the literal path below, with the same
    ''' sentinel and create-on-missing behaviour.
    ''' </summary>
    Public Shared ReadOnly Property regKey_Uninstall_Value(ByVal name As String) As Object
        Get
            Dim chei As RegistryKey
            ' This literal equals _caleAbsoluta_RegistruGarneTo joined with
            ' _caleRegistruISCPUninstall, so both must change together.
            Dim caleRegistru As String = "Software\GarneTo\ISDP\Uninstall"
            chei = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If chei Is Nothing Then
                'cheia nu exista, o creez
                chei = Registry.CurrentUser.CreateSubKey(caleRegistru)
                chei.Close()
                Return noRegistryString
            Else
                Dim valoare As Object = chei.GetValue(name, noValueString)
                chei.Close()
                Return valoare
            End If
        End Get
    End Property

    ''' <summary>
    ''' Enumerates the values stored directly in the key, not in its children, and wraps each with
    ''' its name, kind and data. A missing key yields an empty list and, unlike the getters, is not
    ''' created. Each item keeps subFolder as its Locatie, so assigning its Valoare writes back to
    ''' the same key.
    ''' </summary>
    Public Shared ReadOnly Property GetValoriRegistri_ISCM(ByVal subFolder As String) As List(Of ValoriRegistri_ISCM)
        Get
            Dim rezultat As New List(Of ValoriRegistri_ISCM)
            Dim caleRegistru As String = _caleRegistruISCM2009 & subFolder
            Dim chei As RegistryKey = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If Not chei Is Nothing Then
                Dim denumireValori As String
                For Each denumireValori In chei.GetValueNames
                    ' GetValue needs no default here because each name was just listed from the
                    ' same open key. GetValue expands environment variables in ExpandString data
                    ' by default, so writing such an item back through Valoare stores the expanded
                    ' text as a plain String.
                    rezultat.Add(New ValoriRegistri_ISCM(subFolder, denumireValori, chei.GetValueKind(denumireValori), chei.GetValue(denumireValori)))
                Next
                chei.Close()
            End If
            Return rezultat
        End Get
    End Property

    ''' <summary>
    ''' Same enumeration as GetValoriRegistri_ISCM, but under the DevizD root.
    ''' </summary>
    Public Shared ReadOnly Property GetValoriRegistri_DevizD(ByVal subFolder As String) As List(Of ValoriRegistri_DevizD)
        Get
            Dim rezultat As New List(Of ValoriRegistri_DevizD)
            Dim caleRegistru As String = _caleAbsoluta_RegistruGarneTo & _caleRelativa_RegistruDevizD & subFolder
            Dim chei As RegistryKey = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If Not chei Is Nothing Then
                Dim denumireValori As String
                For Each denumireValori In chei.GetValueNames
                    rezultat.Add(New ValoriRegistri_DevizD(subFolder, denumireValori, chei.GetValueKind(denumireValori), chei.GetValue(denumireValori)))
                Next
                chei.Close()
            End If
            Return rezultat
        End Get
    End Property

    ''' <summary>
    ''' Deletes one value from the DevizD key at subFolder. Every exception is swallowed, so a
    ''' missing key (chei is Nothing) or a missing value (DeleteValue is told to throw) leaves the
    ''' registry unchanged and reports no error to the caller.
    ''' </summary>
    Public Shared Sub StergereValoareRegistru(ByVal subFolder As String, ByVal denumire As String)
        Dim caleRegistru As String = _caleAbsoluta_RegistruGarneTo & _caleRelativa_RegistruDevizD & subFolder
        Dim chei As RegistryKey = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
        Try
            chei.DeleteValue(denumire, True)
            chei.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the child key denumire, with all its descendants, from the DevizD key at subfolder.
    ''' The separate existence check comes first because DeleteSubKeyTree throws when the child is
    ''' absent. The base key at subfolder is expected to exist, since chei is closed
    ''' unconditionally.
    ''' </summary>
    Public Shared Sub StergeSubCheieRegistru(ByVal subfolder As String, ByVal denumire As String)
        Dim caleRegistru As String = _caleAbsoluta_RegistruGarneTo & _caleRelativa_RegistruDevizD & subfolder
        Dim chei As RegistryKey = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
        If Not Registry.CurrentUser.OpenSubKey(caleRegistru & "\" & denumire) Is Nothing Then
            chei.DeleteSubKeyTree(denumire)
        End If
        chei.Close()
    End Sub

    ''' <summary>
    ''' Lists only the direct children of the DevizD key at subfolder, without recursing; a missing
    ''' key gives an empty list.
    ''' </summary>
    Public Shared ReadOnly Property GetSubKeyRegistri_DevizD(ByVal subfolder As String) As List(Of subKeyRegistri_DevizD)
        Get
            Dim rezultat As New List(Of subKeyRegistri_DevizD)
            Dim caleRegistru As String = _caleAbsoluta_RegistruGarneTo & _caleRelativa_RegistruDevizD & subfolder
            Dim chei As RegistryKey = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
            If Not chei Is Nothing Then
                Dim denumireSubKeys As String
                For Each denumireSubKeys In chei.GetSubKeyNames
                    ' For example, subfolder "\Grid" and child "Col1" give Locatie "\Grid\Col1",
                    ' which GetValoriRegistri_DevizD or regKey_DevizD_Value accept unchanged as
                    ' their subFolder; an empty subfolder gives "\Col1".
                    rezultat.Add(New subKeyRegistri_DevizD(subfolder & "\" & denumireSubKeys, denumireSubKeys))
                Next
                chei.Close()
            End If
            Return rezultat
        End Get
    End Property

End Class
