Public Class Validare

    Public Enum RaspunsNumeric
        Ok
        Zero
        SubZero
        Eroare
        Gol
        ALL_GOOD = 5
        Altceva = 6
        AreLitere = 7
        Cantitate_Null = 8
        Corect = 9
        dacate10 = 10
        DaIntreg = 11
        dar_NU_este_format_CORECT = 12
        [Decimal] = 13
        Decimal_Null = 14
        Empty = 15
        EsteMaiMic = 16
        esteNegativ = 17
        EsteNull = 18
        EsteNumar = 19
        estePozitiv = 20
        EsteValid = 21
        esteZero = 22
        Intreg = 23
        Invalid = 24
        IsDecimalNegativ = 25
        IsDecimalPozitiv = 26
        IsDecimalZero = 27
        IsInteger = 28
        IsNumeric = 29
        Less0 = 30
        LessEq0 = 31
        Literal = 32
        maimultovirguledezcimale = 33
        maimultsemnedezcimale = 34
        Necorect = 35
        nedefinit = 36
        Negativ = 37
        NEGATIVE = 38
        NegativZero = 39
        Nenumeric = 40
        Nevalid = 41
        nimic = 42
        nimicgasit = 43
        NonNumeric = 44
        NotAboveZero = 45
        NotNumeric = 46
        NotPositive = 47
        NrValid = 48
        Nu = 49
        nu_este = 50
        NuEsteNumar = 51
        NuEsteVid = 52
        Nul = 53
        Nula = 54
        Null = 55
        NumarMai_Mic_Decat_Zero = 56
        NumarMai_Mic_Sau_Egal_Decat_Zero = 57
        NumarNatural = 58
        NumarNegativ = 59
        NumarPozitiv = 60
        NumarZecimal = 61
        NumarZero = 62
        numeric = 63
        peste_2_zecimale = 64
        POSITIV = 65
        Pozitiv = 66
        Prea_Multe_Zecimale = 67
        primulcaracterNU = 68
        RaspunsFALSE = 69
        reuset = 70
        reusit = 71
        SirNumericInvalid = 72
        siruldeblanck = 73
        String_gol = 74
        StringVid = 75
        Valid = 76
        ValoareaGoala = 77
        valoareInvalida = 78
        ValoareNegativa = 79
        ValoareNoNumerica = 80
        ValoareNula = 81
        ValoareNuPozitiva = 82
        ValoareOK = 83
        ValoareZero = 84
        Vid = 85
        Void = 86
        Zecimala = 87
        ZecimalFaraZero = 88
    End Enum

    Public Enum RaspunsUnicitate
        Ok
        Eroare
        Gol
        Duplicat
        AceeasiInregistrare = 4
        AltaInregistrareCuAceeasiValoare = 5
        CampVid = 6
        Da = 7
        DuplicateErr = 8
        EroareaBDedDate = 9
        EroareCitire = 10
        EroareLaInterogareaBazeiDeDate = 11
        EsteDuplicat = 12
        EsteNull = 13
        EsteVid = 14
        ExceptieLaExecutie = 15
        Exista = 16
        Existenta = 17
        GolSauNul = 18
        MaiMult = 19
        MaiMultElemCuAceeasiValoare = 20
        NimicGasit = 21
        Null = 22
        UndefinedError = 23
        Unic = 24
        Valid = 25
        ValoareaNula = 26
        ValoareGoala = 27
        ValoareOK = 28
        Void = 29
    End Enum

#Region "Numeric"

    Public Shared Function isInteger(ByVal valoare As String) As RaspunsNumeric
        If String.IsNullOrEmpty(valoare) Then
            Return RaspunsNumeric.Gol
        End If

        Dim localValoare As Integer

        Try
            localValoare = CType(valoare, Integer)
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

    Public Shared Function isUnic(ByVal valoare As String, ByVal FROM As String, ByVal WHERE As String) As RaspunsUnicitate
        If String.IsNullOrEmpty(WHERE) Then
            Throw New Exception("Lipseste conditia SQL")
        ElseIf String.IsNullOrEmpty(FROM) Then
            Throw New Exception("Lipseste numele tabelei")
        End If

        If String.IsNullOrEmpty(valoare) Then
            Return RaspunsUnicitate.Gol
        End If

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

    Public Shared Function isCifreLitere(ByVal text As String, ByVal PermitSpatiu As Boolean) As Boolean

        Dim spatiu As String = String.Empty
        If PermitSpatiu Then spatiu = " "

        Return System.Text.RegularExpressions.Regex.IsMatch(text, "^[a-zA-Z0-9" & spatiu & "]*$")

    End Function

#End Region

#Region "Date"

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
