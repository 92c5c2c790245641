''' <summary>
''' Holds a fixed catalogue of product packages and their applications, picks the calling
''' application's package at construction, and keeps one activation state and one expiry date per
''' module. The constructor needs an application code from 0 to 20. initializareDatePachet fills the
''' pachet and aplicatie arrays, then copies that application's package code, name, application
''' count and version into the instance fields the activation methods read.
''' ReturnareStringPentruActivare packs the module states into one base-3 integer, most significant
''' digit first, and setTipActivareFromString unpacks such a number back through getTipActivare.
''' Both reach module properties by name with CallByName, so enum member names and property names
''' must stay in step.
''' </summary>
Public Class clsFormatareTree

    ''' <summary>
    ''' Indexed directly by application code, so valid codes run 0 to 20; entries that
    ''' initializareDatePachet does not fill keep codPachet 0 and a Nothing name.
    ''' </summary>
    Public aplicatie(20) As aplicatii
    ' Structura de date care va continne codul si denumirea pachetului curent
    Public pachet(99) As pachete

    ''' <summary>
    ''' Package codes, as in pachet(n).codPachet.
    ''' </summary>
    Enum CodPachete As Long
        ''' <summary>
        ''' Package 12 is also the only value the activation methods handle in their Select Case
        ''' blocks.
        ''' </summary>
        PachetISDP_02 = 12
    End Enum

    Enum CodAplicatiiDisponibile_PachetISCM2009_ As Long
        WinDoc_Deviz = 1
        Contruct_Estimator
        Construct_Project_Manager
        Antemasuratoare
    End Enum

    ''' <summary>
    ''' Values 1 and 2 match aplicatie(1) and aplicatie(2), which initializareDatePachet assigns to
    ''' package 3.
    ''' </summary>
    Enum CodAplicatiiDisponibile_PachetCM As Long
        Contact_Manager = 1
        Mentenanta_Contact_Manager
    End Enum

    ''' <summary>
    ''' Member names are the property prefixes looked up by CallByName, at value j + 10 for module
    ''' index j: j = 1 gives 11, Antemasuratoare, and so the property Antemasuratoare_Activ.
    ''' Renaming a member without its property makes the late-bound call throw at run time.
    ''' </summary>
    Enum CodAplicatiiDisponibile_PachetISDP_02 As Long
        Antemasuratoare = 11
        Estimator
        Decontare
        Ofertare
        Project_Manager
        Comparativ
        Mentenanta
    End Enum

    ''' <summary>
    ''' Value type, so array elements are changed in place through their index; copying an element
    ''' into a variable and changing the copy leaves the array untouched.
    ''' </summary>
    Structure aplicatii
        Private _codAplicatie As Integer
        Public Property codAplicatie() As Integer
            Get
                Return _codAplicatie
            End Get
            Set(ByVal value As Integer)
                _codAplicatie = value
            End Set
        End Property
        Private _NumeAplicatie As String
        Public Property NumeAplicatie() As String
            Get
                Return _NumeAplicatie
            End Get
            Set(ByVal value As String)
                _NumeAplicatie = value
            End Set
        End Property
        Private _codPachet As Integer
        Public Property codPachet() As Integer
            Get
                Return _codPachet
            End Get
            Set(ByVal value As Integer)
                _codPachet = value
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Describes one package; NumarAplicatiiExistente sets how many base-3 digits the activation
    ''' code carries for it.
    ''' </summary>
    Structure pachete
        Private _codPachet As Integer
        Public Property codPachet() As Integer
            Get
                Return _codPachet
            End Get
            Set(ByVal value As Integer)
                _codPachet = value
            End Set
        End Property
        Private _NumePachet As String
        Public Property NumePachet() As String
            Get
                Return _NumePachet
            End Get
            Set(ByVal value As String)
                _NumePachet = value
            End Set
        End Property
        Private _NumarAplicatiiExistente As Integer
        Public Property NumarAplicatiiExistente() As Integer
            Get
                Return _NumarAplicatiiExistente
            End Get
            Set(ByVal value As Integer)
                _NumarAplicatiiExistente = value
            End Set
        End Property
        Private _versChLocala As String
        Public Property versChLocala() As String
            Get
                Return _versChLocala
            End Get
            Set(ByVal value As String)
                _versChLocala = value
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Calling application's code, kept from the constructor and used as the index into aplicatie.
    ''' </summary>
    Public _codAplicatieApelanta As Integer
    Public _CodPachet As Integer
    Public Property setCodPachet() As Integer
        Get
            Return _CodPachet
        End Get
        Set(ByVal value As Integer)
            _CodPachet = value
        End Set
    End Property
    Public _NumePachet As String
    Public Property setNumePachet() As String
        Get
            Return _NumePachet
        End Get
        Set(ByVal value As String)
            _NumePachet = value
        End Set
    End Property
    Public _versChLocala As String
    ''' <summary>
    ''' Stored as Long but exposed through an Integer property; the activation loops use this field
    ''' as their upper bound.
    ''' </summary>
    Public _NumarAplicatiiExistente As Long
    Public Property setNumarAplicatiiExistente() As Integer
        Get
            Return _NumarAplicatiiExistente
        End Get
        Set(ByVal value As Integer)
            _NumarAplicatiiExistente = value
        End Set
    End Property

    Public Property setversChLocala() As String
        Get
            Return _versChLocala
        End Get
        Set(ByVal value As String)
            _versChLocala = value
        End Set
    End Property
    ''' <summary>
    ''' Base of the activation code, one digit per module for the three TipActivare values 0, 1 and
    ''' 2.
    ''' </summary>
    Public Const NumarStariActivare As Long = 3


    ''' <summary>
    ''' codAplicatieApelanta must lie in 0 to 20, or the aplicatie lookup in initializareDatePachet
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub New(ByVal codAplicatieApelanta As Integer)
        _codAplicatieApelanta = codAplicatieApelanta
        initializareDatePachet()
    End Sub
    ''' <summary>
    ''' Fills the catalogue, then resolves the calling application to its package. A code the
    ''' catalogue leaves empty, such as 5, gives codPachet 0, so the package fields come from the
    ''' blank pachet(0) with zero applications and both activation loops do nothing.
    ''' </summary>
    Private Sub initializareDatePachet()

        ' Codul 99 il rezervam pentru a fi folosit drept:
        ' Trial de 30 de zile
        pachet(99) = New pachete()
        aplicatie(20) = New aplicatii()

        ' Atentie! Atribuirea codurilor specifice pentru fiecare pachet
        ' trebuie facuta in ordine crescatoare a valorilor
        ' Contact Manager

        pachet(3).codPachet = 3
        pachet(3).NumePachet = "Contact Manager"
        ' Two applications, matching the two-digit padding getTipActivare applies to package 3.
        pachet(3).NumarAplicatiiExistente = 2
        pachet(3).versChLocala = "80"

        ' setam modulul contact manager
        aplicatie(1).codAplicatie = 1
        aplicatie(1).NumeAplicatie = "Contact Manager"
        aplicatie(1).codPachet = 3

        aplicatie(2).codAplicatie = 2
        aplicatie(2).NumeAplicatie = "Mentenanta Contact Manager"
        aplicatie(2).codPachet = 3

        ' GarneTo Deviz Profesional

        pachet(12).codPachet = 12
        pachet(12).NumePachet = "GarneTo Deviz Profesional 2012"
        ' Six applications, so the activation loops run j = 1 to 6 and cover enum values 11 to 16.
        pachet(12).NumarAplicatiiExistente = 6
        pachet(12).versChLocala = "04"

        ' Modulele GarneTo Deviz Profesional 2012
        aplicatie(11).codAplicatie = 11
        aplicatie(11).NumeAplicatie = "Modulul Antemasuratoare"
        aplicatie(11).codPachet = 12

        ' Modulul Ofertare
        aplicatie(12).codAplicatie = 12
        aplicatie(12).NumeAplicatie = "Modulul Ofertare"
        aplicatie(12).codPachet = 12

        ' Modulul Decontare
        aplicatie(13).codAplicatie = 13
        aplicatie(13).NumeAplicatie = "Modulul Decontare"
        aplicatie(13).codPachet = 12

        ' Modulul Deviz General
        aplicatie(14).codAplicatie = 14
        aplicatie(14).NumeAplicatie = "Modulul Deviz General"
        aplicatie(14).codPachet = 12

        ' Modulul Project Manager
        aplicatie(15).codAplicatie = 15
        aplicatie(15).NumeAplicatie = "Modulul Project Manager"
        aplicatie(15).codPachet = 12

        ' Modulul Comparativ
        aplicatie(16).codAplicatie = 16
        aplicatie(16).NumeAplicatie = "Modulul Comparativ"
        aplicatie(16).codPachet = 12

        'Modulul Mentenanta
        aplicatie(17).codAplicatie = 17
        aplicatie(17).NumeAplicatie = "Mentenanta"
        aplicatie(17).codPachet = 12

        ' setare date pentru pachetul curent
        setCodPachet = aplicatie(_codAplicatieApelanta).codPachet ' Pachetul in care este aplicatia curenta
        setNumePachet = pachet(setCodPachet).NumePachet 'Numele pachetului in care este aplicatia curenta
        setNumarAplicatiiExistente = pachet(setCodPachet).NumarAplicatiiExistente
        setversChLocala = pachet(setCodPachet).versChLocala

    End Sub

    ' Definire functii pentru lucrul cu codul de activare
    ' Coduri de activare
    '
    ' Codul de activare este un numar intreg scris in baza 3, cu cate o cifra (0, 1 sau 2)
    ' pentru fiecare aplicatie existenta in pachet.

    ' Enumerari pentru activari
    Public Enum TipActivare
        Inactiv = 0
        Test = 1
        Complet = 2
    End Enum

    Private _Antemasuratoare_Activ As TipActivare = TipActivare.Inactiv
    ''' <summary>
    ''' Today is read at construction, so an unset module starts both Inactiv and with an expiry 50
    ''' years in the past.
    ''' </summary>
    Private _Data_Expirare_Antemasuratoare As Date = Today.AddYears(-50)
    Private _Estimator_Activ As TipActivare = TipActivare.Inactiv
    Private _Data_Expirare_Estimator As Date = Today.AddYears(-50)
    Private _Decontare_Activ As TipActivare = TipActivare.Inactiv
    Private _Data_Expirare_Decontare As Date = Today.AddYears(-50)
    Private _Ofertare_Activ As TipActivare = TipActivare.Inactiv
    Private _Data_Expirare_Ofertare As Date = Today.AddYears(-50)
    Private _Project_Manager_Activ As TipActivare = TipActivare.Inactiv
    Private _Data_Expirare_Project_Manager As Date = Today.AddYears(-50)
    Private _Comparativ_Activ As TipActivare = TipActivare.Inactiv
    Private _Data_Expirare_Comparativ As Date = Today.AddYears(-50)
    Private _Mentenanta_Activ As TipActivare = TipActivare.Inactiv
    Private _Data_Expirare_Mentenanta As Date = Today.AddYears(-50)
    ' Scoate ulterior din uz...asta mai are valoare productia veche ISCM2009_ si productia Contact Manager
    ' In cazul produsului Contact Manager vom avea in structura licenta primele doua campuri
    Private _Contact_Manager_Activ As TipActivare = TipActivare.Inactiv
    Private _Data_Expirare_Contact_Manager As Date = Today.AddYears(-50)
    Private _Mentenanta_Contact_Manager_Activ As TipActivare = TipActivare.Inactiv
    Private _Data_Expirare_Mentenanta_Contact_Manager As Date = Today.AddYears(-50)

    Public Property Antemasuratoare_Activ() As TipActivare
        Get
            Return _Antemasuratoare_Activ
        End Get
        Set(ByVal value As TipActivare)
            _Antemasuratoare_Activ = value
        End Set
    End Property
    Public Property Data_Expirare_Antemasuratoare() As Date
        Get
            Return _Data_Expirare_Antemasuratoare
        End Get
        Set(ByVal value As Date)
            _Data_Expirare_Antemasuratoare = value
        End Set
    End Property
    Public Property Estimator_Activ() As TipActivare
        Get
            Return _Estimator_Activ
        End Get
        Set(ByVal value As TipActivare)
            _Estimator_Activ = value
        End Set
    End Property
    Public Property Data_Expirare_Estimator() As Date
        Get
            Return _Data_Expirare_Estimator
        End Get
        Set(ByVal value As Date)
            _Data_Expirare_Estimator = value
        End Set
    End Property
    Public Property Decontare_Activ() As TipActivare
        Get
            Return _Decontare_Activ
        End Get
        Set(ByVal value As TipActivare)
            _Decontare_Activ = value
        End Set
    End Property
    Public Property Data_Expirare_Decontare() As Date
        Get
            Return _Data_Expirare_Decontare
        End Get
        Set(ByVal value As Date)
            _Data_Expirare_Decontare = value
        End Set
    End Property
    Public Property Ofertare_Activ() As TipActivare
        Get
            Return _Ofertare_Activ
        End Get
        Set(ByVal value As TipActivare)
            _Ofertare_Activ = value
        End Set
    End Property
    Public Property Data_Expirare_Ofertare() As Date
        Get
            Return _Data_Expirare_Ofertare
        End Get
        Set(ByVal value As Date)
            _Data_Expirare_Ofertare = value
        End Set
    End Property
    Public Property Project_Manager_Activ() As TipActivare
        Get
            Return _Project_Manager_Activ
        End Get
        Set(ByVal value As TipActivare)
            _Project_Manager_Activ = value
        End Set
    End Property
    Public Property Data_Expirare_Project_Manager() As Date
        Get
            Return _Data_Expirare_Project_Manager
        End Get
        Set(ByVal value As Date)
            _Data_Expirare_Project_Manager = value
        End Set
    End Property
    Public Property Comparativ_Activ() As TipActivare
        Get
            Return _Comparativ_Activ
        End Get
        Set(ByVal value As TipActivare)
            _Comparativ_Activ = value
        End Set
    End Property
    Public Property Data_Expirare_Comparativ() As Date
        Get
            Return _Data_Expirare_Comparativ
        End Get
        Set(ByVal value As Date)
            _Data_Expirare_Comparativ = value
        End Set
    End Property
    Public Property Mentenanta_Activ() As TipActivare
        Get
            Return _Mentenanta_Activ
        End Get
        Set(ByVal value As TipActivare)
            _Mentenanta_Activ = value
        End Set
    End Property
    Public Property Data_Expirare_Mentenanta() As Date
        Get
            Return _Data_Expirare_Mentenanta
        End Get
        Set(ByVal value As Date)
            _Data_Expirare_Mentenanta = value
        End Set
    End Property
    Public Property Contact_Manager_Activ() As TipActivare
        Get
            Return _Contact_Manager_Activ
        End Get
        Set(ByVal value As TipActivare)
            _Contact_Manager_Activ = value
        End Set
    End Property
    Public Property Data_Expirare_Contact_Manager() As Date
        Get
            Return _Data_Expirare_Contact_Manager
        End Get
        Set(ByVal value As Date)
            _Data_Expirare_Contact_Manager = value
        End Set
    End Property
    Public Property Mentenanta_Contact_Manager_Activ() As TipActivare
        Get
            Return _Mentenanta_Contact_Manager_Activ
        End Get
        Set(ByVal value As TipActivare)
            _Mentenanta_Contact_Manager_Activ = value
        End Set
    End Property
    Public Property Data_Expirare_Mentenanta_Contact_Manager() As Date
        Get
            Return _Data_Expirare_Mentenanta_Contact_Manager
        End Get
        Set(ByVal value As Date)
            _Data_Expirare_Mentenanta_Contact_Manager = value
        End Set
    End Property

    ' Functia care completeaza codul de activare in functie de proprietatile fiecarui modul in parte.
    ' Orice modifcare facuta in codul de activare se va face tot aici
    Public Function ReturnareStringPentruActivare() As Integer

        Dim returnareCodActivare As Integer = 0
        Dim TipActivare As Integer

        For j As Long = 1 To _NumarAplicatiiExistente
            Select Case _CodPachet
                Case 12
                    ' Se flutura obiectele cu prima lor proprietate
                    TipActivare = Math.Abs(CallByName(Me, CType(j + 10, CodAplicatiiDisponibile_PachetISDP_02).ToString() & "_Activ", CallType.Get))
                    returnareCodActivare = returnareCodActivare * NumarStariActivare + TipActivare
            End Select
        Next

        Return returnareCodActivare

    End Function

    ' Programarea ulterioara acestei functii, se va face tot in functie de proprietatile fiecarui obiect advancedProtect
    Public Function setTipActivareFromString(ByVal StringActivare As String) As Integer

        Dim TipActivare As Integer = 0
        For j As Long = 1 To _NumarAplicatiiExistente

            Select Case _CodPachet
                Case 12

                    ' Se obtine proprietatea _Activ de la modulul in cauza
                    Math.Abs(CallByName(Me, CType(j + 10, CodAplicatiiDisponibile_PachetISDP_02).ToString() & "_Activ", CallType.Get))

                    ' Se functia getTipActivare pentru a obtine noul tip de activare doreit.
                    CallByName(Me, CType(j + 10, CodAplicatiiDisponibile_PachetISDP_02).ToString() & "_Activ", _
                               CallType.Set, getTipActivare(StringActivare, j))

            End Select

        Next
        Return TipActivare

    End Function

    ' Intoarce tipul de activare pentru o anumita aplicatie (codAplicatie ,care primeste valori de la 1 in sus)....pe baza
    ' unui string
    Private Function getTipActivare(ByVal AplicatiiActive As String, ByVal codAplicatie As Integer) As Integer

        Dim decimalNumber As Integer

        ' Numarul de stari pentru fiecare modul
        Dim Divisor As Integer = NumarStariActivare

        ' Golesc numarul si intorc cifrele semnificative in valoare semnificativa
        Dim reminder As Integer
        Dim bit As String = ""
        Dim output As String = ""

        decimalNumber = CInt(AplicatiiActive)

        ' Collects remainders least significant first: 567 gives 0, 0, 0, 0, 1, 2, so bit becomes
        ' "000012". An input of zero leaves bit empty.
        While decimalNumber > 0
            reminder = decimalNumber Mod Divisor
            ' Fix truncates the floating-point quotient, which makes this integer division by 3.
            decimalNumber = Math.Round(Fix(decimalNumber / Divisor))
            bit = bit & reminder
        End While

        ' Inversare ordine sir rezultat
        For tmp As Integer = bit.ToString.Length - 1 To 0 Step -1
            output = output + bit.ToString.Substring(tmp, 1)
        Next
        ' In functie de codul de pachet se va formata output astfel incat proprietatea _Activ,
        ' sa aiba toate digitii necesari
        Select Case _CodPachet
            Case 2
                ' pentru pachetul 2 e formatat cu 4 simboluri
                output = Format(CInt(output), "0000")
            Case 3
                ' pentru pachetul 3 e formatat cu 2 simboluri
                output = Format(CInt(output), "00")
        End Select

        ' codAplicatie must lie between 1 and the length of output, or Substring throws
        ' ArgumentOutOfRangeException. Unpadded, a number whose leading module digits are 0 yields
        ' a shorter string.
        Return CInt(output.Substring(codAplicatie - 1, 1))

    End Function
End Class
