''' <summary>
''' Validates strings as numbers, dates or letter-and-digit text, and checks whether a value is
''' already taken in a database table or in a loaded DataTable. The numeric checks convert the
''' string, classify the result by sign and report through RaspunsNumeric. The uniqueness checks
''' count matching rows and report through RaspunsUnicitate. Every function is Shared and keeps no
''' state, so calls can come in any order.
''' </summary>
Public Class Validare

    ''' <summary>
    ''' Only the first five members have their own values (Ok 0, Zero 1, SubZero 2, Eroare 3, Gol
    ''' 4), and most later members equal one of them. So RaspunsNumeric.Valid = RaspunsNumeric.Ok is
    ''' True, and ToString on a returned value may give an alias name. The members set to 6, 10, 64
    ''' and 68 are never returned by the functions here.
    ''' </summary>
    Public Enum RaspunsNumeric
        Ok
        Zero
        SubZero
        Eroare
        Gol
        ALL_GOOD = Ok
        Altceva = 6
        AreLitere = Eroare
        Cantitate_Null = Gol
        Corect = Ok
        dacate10 = 10
        DaIntreg = Ok
        dar_NU_este_format_CORECT = Eroare
        [Decimal] = Ok
        Decimal_Null = Gol
        Empty = Gol
        EsteMaiMic = Zero
        esteNegativ = SubZero
        EsteNull = Gol
        EsteNumar = Eroare
        estePozitiv = Ok
        EsteValid = Ok
        esteZero = Zero
        Intreg = Ok
        Invalid = Eroare
        IsDecimalNegativ = SubZero
        IsDecimalPozitiv = Ok
        IsDecimalZero = Zero
        IsInteger = Ok
        IsNumeric = Eroare
        Less0 = SubZero
        LessEq0 = Zero
        Literal = Gol
        maimultovirguledezcimale = Eroare
        maimultsemnedezcimale = Eroare
        Necorect = Eroare
        nedefinit = Eroare
        Negativ = SubZero
        NEGATIVE = SubZero
        NegativZero = SubZero
        Nenumeric = Eroare
        Nevalid = Gol
        nimic = Gol
        nimicgasit = Gol
        NonNumeric = Eroare
        NotAboveZero = Zero
        NotNumeric = Eroare
        NotPositive = SubZero
        NrValid = Ok
        Nu = Eroare
        nu_este = Gol
        NuEsteNumar = Eroare
        NuEsteVid = Eroare
        Nul = Zero
        Nula = Zero
        Null = Gol
        NumarMai_Mic_Decat_Zero = SubZero
        NumarMai_Mic_Sau_Egal_Decat_Zero = Zero
        NumarNatural = Ok
        NumarNegativ = SubZero
        NumarPozitiv = SubZero
        NumarZecimal = Ok
        NumarZero = Zero
        numeric = Ok
        peste_2_zecimale = 64
        POSITIV = Ok
        Pozitiv = Ok
        Prea_Multe_Zecimale = Eroare
        primulcaracterNU = 68
        RaspunsFALSE = Eroare
        reuset = Ok
        reusit = Ok
        SirNumericInvalid = Eroare
        siruldeblanck = Eroare
        String_gol = Gol
        StringVid = Gol
        Valid = Ok
        ValoareaGoala = Gol
        valoareInvalida = Eroare
        ValoareNegativa = SubZero
        ValoareNoNumerica = Eroare
        ValoareNula = Zero
        ValoareNuPozitiva = SubZero
        ValoareOK = Ok
        ValoareZero = Zero
        Vid = Gol
        Void = Gol
        Zecimala = Eroare
        ZecimalFaraZero = Ok
    End Enum

    ''' <summary>
    ''' The distinct results are Ok 0, Eroare 1, Gol 2 and Duplicat 3; the other members repeat
    ''' these values, except EsteVid, whose value 14 neither isUnic overload returns.
    ''' </summary>
    Public Enum RaspunsUnicitate
        Ok
        Eroare
        Gol
        Duplicat
        AceeasiInregistrare = Duplicat
        AltaInregistrareCuAceeasiValoare = Duplicat
        CampVid = Gol
        Da = Ok
        DuplicateErr = Duplicat
        EroareaBDedDate = Eroare
        EroareCitire = Eroare
        EroareLaInterogareaBazeiDeDate = Eroare
        EsteDuplicat = Duplicat
        EsteNull = Gol
        EsteVid = 14
        ExceptieLaExecutie = Eroare
        Exista = Duplicat
        Existenta = Duplicat
        GolSauNul = Gol
        MaiMult = Duplicat
        MaiMultElemCuAceeasiValoare = Duplicat
        NimicGasit = Ok
        Null = Gol
        UndefinedError = Eroare
        Unic = Ok
        Valid = Ok
        ValoareaNula = Gol
        ValoareGoala = Gol
        ValoareOK = Ok
        Void = Gol
    End Enum

#Region "Numeric"

    ''' <summary>
    ''' Returns Gol for Nothing or empty text, Eroare for text that is not a whole number or does
    ''' not fit in Integer, and otherwise Ok, Zero or SubZero by sign.
    ''' </summary>
    Public Shared Function isInteger(ByVal valoare As String) As RaspunsNumeric
        If String.IsNullOrEmpty(valoare) Then
            Return RaspunsNumeric.Gol
        End If

        Dim localValoare As Integer

        Try
            ' The Integer conversion rounds a fractional number instead of failing, so 2.5 (in the
            ' current culture's number format) becomes 2; the Decimal test below is what rejects
            ' it, because 2.5 Mod 1 is 0.5, giving Eroare.
            localValoare = CType(valoare, Integer)
            If CType(valoare, Decimal) Mod 1 <> 0 Then 'Daca Are parte decimala
                Return RaspunsNumeric.Eroare
            End If

            ' Select Case True runs the first Case whose condition is True, and the three sign
            ' tests cover every Integer.
            Select Case True
                Case localValoare > 0
                    Return RaspunsNumeric.Ok
                Case localValoare = 0
                    Return RaspunsNumeric.Zero
                Case localValoare < 0
                    Return RaspunsNumeric.SubZero
            End Select
        Catch OpExc As InvalidCastException
            Return RaspunsNumeric.Eroare
        Catch OvExc As OverflowException
            Return RaspunsNumeric.Eroare
        End Try
    End Function

    ''' <summary>
    ''' Same classification as isInteger, over the Long range; only InvalidCastException is caught
    ''' here, so an OverflowException from the conversion reaches the caller.
    ''' </summary>
    Public Shared Function isLong(ByVal valoare As String) As RaspunsNumeric
        If String.IsNullOrEmpty(valoare) Then
            Return RaspunsNumeric.Gol
        End If

        Dim localValoare As Long

        Try
            localValoare = CType(valoare, Long)
            If CType(valoare, Decimal) Mod 1 <> 0 Then 'Daca Are parte decimala
                Return RaspunsNumeric.Eroare
            End If

            Select Case True
                Case localValoare > 0
                    Return RaspunsNumeric.Ok
                Case localValoare = 0
                    Return RaspunsNumeric.Zero
                Case localValoare < 0
                    Return RaspunsNumeric.SubZero
            End Select
        Catch OpExc As InvalidCastException
            Return RaspunsNumeric.Eroare
        End Try
    End Function

    ''' <summary>
    ''' There is no fractional-part test here: 2.5 gives Ok, 0 gives Zero and -0.1 gives SubZero.
    ''' </summary>
    Public Shared Function isDouble(ByVal valoare As String) As RaspunsNumeric
        If String.IsNullOrEmpty(valoare) Then
            Return RaspunsNumeric.Gol
        End If

        Dim localValoare As Double

        Try
            localValoare = CType(valoare, Double)

            Select Case True
                Case localValoare > 0
                    Return RaspunsNumeric.Ok
                Case localValoare = 0
                    Return RaspunsNumeric.Zero
                Case localValoare < 0
                    Return RaspunsNumeric.SubZero
            End Select
        Catch OpExc As InvalidCastException
            Return RaspunsNumeric.Eroare
        End Try
    End Function

    ''' <summary>
    ''' Returns Gol for empty text, Eroare when the conversion fails, and Ok for any value that
    ''' converts, including 0 and negatives.
    ''' </summary>
    Public Shared Function isDecimal(ByVal valoare As String) As RaspunsNumeric
        If String.IsNullOrEmpty(valoare) Then
            Return RaspunsNumeric.Gol
        End If

        Dim localValoare As Decimal

        Try
            localValoare = CType(valoare, Decimal)

            Select Case True
                Case localValoare > 0
                    Return RaspunsNumeric.Ok
                Case localValoare = 0
                    Return RaspunsNumeric.Ok
                Case localValoare < 0
                    Return RaspunsNumeric.Ok
            End Select
        Catch OpExc As InvalidCastException
            Return RaspunsNumeric.Eroare
        End Try
    End Function

#End Region

#Region "Alfabetic"

    ''' <summary>
    ''' Zero matching rows gives Ok and any other count gives Duplicat. WHERE is checked before FROM
    ''' and both throw when empty; valoare is only tested for emptiness and is not put into the
    ''' query.
    ''' </summary>
    Public Shared Function isUnic(ByVal valoare As String, ByVal FROM As String, ByVal WHERE As String) As RaspunsUnicitate
        If String.IsNullOrEmpty(WHERE) Then
            Throw New Exception("Lipseste conditia SQL")
        ElseIf String.IsNullOrEmpty(FROM) Then
            Throw New Exception("Lipseste numele tabelei")
        End If

        If String.IsNullOrEmpty(valoare) Then
            Return RaspunsUnicitate.Gol
        End If

        ' E.g. FROM Parteneri and WHERE CUI = '123' give SELECT COUNT(*) FROM Parteneri WHERE CUI
        ' = '123'.
        Dim sql As String = "SELECT COUNT(*) FROM " & FROM & " WHERE " & WHERE
        Dim numar As Integer

        Try
            numar = CType(utilDB.executeScalar(sql), Integer)
            If numar = 0 Then
                Return RaspunsUnicitate.Ok
            Else
                Return RaspunsUnicitate.Duplicat
            End If
        Catch ex As Exception
            MessageBox.Show("Eroare la verificarea unicitatii." & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return RaspunsUnicitate.Eroare
        End Try

    End Function

    ''' <summary>
    ''' Same rules as the SQL overload, but evaluated with DataTable.Select on rows already loaded,
    ''' so WHERE must use DataColumn expression syntax; a condition that matches the record being
    ''' checked counts it as a duplicate.
    ''' </summary>
    Public Shared Function isUnic(ByVal valoare As String, ByRef dt As DataTable, ByVal WHERE As String) As RaspunsUnicitate
        If String.IsNullOrEmpty(WHERE) Then
            Throw New Exception("Lipseste conditia SQL. Aceasta e necesara pentru a exclude inregistrarea curenta.")
        ElseIf IsNothing(dt) Then
            Throw New Exception("Tabelul este Nothing")
        End If

        If String.IsNullOrEmpty(valoare) Then
            Return RaspunsUnicitate.Gol
        End If

        Try
            If dt.Select(WHERE).Length = 0 Then
                Return RaspunsUnicitate.Ok
            Else
                Return RaspunsUnicitate.Duplicat
            End If
        Catch ex As Exception
            MessageBox.Show("Eroare la verificarea unicitatii." & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return RaspunsUnicitate.Eroare
        End Try

    End Function

    ''' <summary>
    ''' Matches only ASCII letters and digits, plus space when PermitSpatiu is True. Because of the
    ''' * quantifier, an empty string matches, while letters such as ă fail and Nothing makes
    ''' Regex.IsMatch throw. E.g. "Ab 12" is True only with PermitSpatiu.
    ''' </summary>
    Public Shared Function isCifreLitere(ByVal text As String, ByVal PermitSpatiu As Boolean) As Boolean

        Dim spatiu As String = String.Empty
        If PermitSpatiu Then spatiu = " "

        Return System.Text.RegularExpressions.Regex.IsMatch(text, "^[a-zA-Z0-9" & spatiu & "]*$")

    End Function

#End Region

#Region "Date"

    ''' <summary>
    ''' Uses the current culture's date formats; Nothing or empty text returns False rather than
    ''' throwing.
    ''' </summary>
    Public Shared Function isDate(ByVal valoare As String) As Boolean
        Dim data As New Date
        If Date.TryParse(valoare, data) Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

End Class
