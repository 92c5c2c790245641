''' <summary>
''' Converts between Roman numerals and Long values, with N standing for zero.
''' </summary>
Public Class CifreRomane

    ' ****************************************************************
    ' Enumerate the Roman Numerals
    ' ****************************************************************
    Public Enum RomanNumerals
        N = 0 ' zero
        I = 1
        IV = 4
        V = 5
        IX = 9
        X = 10
        XL = 40
        L = 50
        XC = 90
        C = 100
        CD = 400
        D = 500
        CM = 900
        M = 1000
    End Enum

    ''' <summary>
    ''' Reads from right to left. A pair is taken as subtractive when the character before it is
    ''' the smaller one, for example IV, XC or CM. Order and repetition are not checked: "IIII"
    ''' gives 4, "IM" gives 1001, "VX" gives 15. An empty string gives 0, and Nothing throws on
    ''' ToUpper.
    ''' </summary>
    Public Shared Function FromRomanNumeral(ByVal Number As String) As Long

        ' convert number to uppercase (so user can type
        ' lower or uppercase letters)
        Number = Number.ToUpper()

        ' convert the Roman numeral string to a character array
        Dim RomanNumeral() As Char = Number.ToCharArray()

        Dim i As Integer
        ' create an array to hold the individual values
        ' of each Roman numeral. We need one more element
        ' in this array than in the RomanNumeral array
        Dim Value(Number.Length) As Integer

        Dim Total As Long

        ' initialize variables
        i = Number.Length - 1 ' ending index
        Total = 0 ' initialize Total to 0

        ' loop through each character in the string starting at the
        ' end and ending at the beginning
        Do While i >= 0
            Select Case RomanNumeral(i).ToString
                Case "N"
                    Value(i) = 0
                Case "I"
                    Value(i) = 1
                Case "V"
                    ' subtract one if we are not at the end of the string
                    If i > 0 AndAlso RomanNumeral(i - 1).ToString = "I" Then
                        Value(i) = 4
                        i -= 1
                    Else ' just add five
                        Value(i) = 5
                    End If
                Case "X"
                    ' subtract one if we are not at the end of the string
                    If i > 0 AndAlso RomanNumeral(i - 1).ToString = "I" Then
                        Value(i) = 9
                        i -= 1
                    Else ' just add ten
                        Value(i) = 10
                    End If
                Case "L"
                    ' subtract one if we are not at the end of the string
                    If i > 0 AndAlso RomanNumeral(i - 1).ToString = "X" Then
                        Value(i) = 40
                        i -= 1
                    Else ' just add 50
                        Value(i) = 50
                    End If
                Case "C"
                    ' subtract one if we are not at the end of the string
                    If i > 0 AndAlso RomanNumeral(i - 1).ToString = "X" Then
                        Value(i) = 90
                        i -= 1
                    Else ' just add one hundred
                        Value(i) = 100
                    End If
                Case "D"
                    ' subtract one if we are not at the end of the string
                    If i > 0 AndAlso RomanNumeral(i - 1).ToString = "C" Then
                        Value(i) = 400
                        i -= 1
                    Else ' just add 500
                        Value(i) = 500
                    End If
                Case "M"
                    ' subtract one if we are not at the end of the string
                    If i > 0 AndAlso RomanNumeral(i - 1).ToString = "C" Then
                        Value(i) = 900
                        i -= 1
                    Else ' just add 1000
                        Value(i) = 1000
                    End If
                ' Any other character throws, including spaces and digits.
                Case Else ' invalid roman numeral or symbol.
                    Throw New Exception(Number & _
                        " is not a valid Roman Numeral" & _
                        " because it contains the symbol: " & _
                        RomanNumeral(i).ToString & "." _
                        )
            End Select

            i -= 1 ' decrement i to get the next character
        Loop

        ' Runs to Number.Length inclusive, covering the extra slot, which is always 0.
        For i = 0 To Number.Length - 1 + 1
            Total += Value(i)
        Next
        ' return the value
        FromRomanNumeral = Total
    End Function

    ''' <summary>
    ''' Greedy: takes as many of each value as fit, from largest to smallest. For example, 1994
    ''' gives M, CM, XC, IV = "MCMXCIV". Values above 3999 just repeat M (5000 gives "MMMMM").
    ''' Negative values give "", because \ truncates toward zero and every count becomes 0 or
    ''' negative.
    ''' </summary>
    Public Shared Function ToRomanNumeral(ByVal Number As Long, Optional ByVal litereMari As Boolean = True) As String

        Dim i, IntegerM, IntegerCM, IntegerD, IntegerCD, IntegerC, IntegerXC, IntegerL, IntegerXL, IntegerX, IntegerIX, IntegerV, IntegerIV, IntegerI As Long
        Dim RomanNumber As String = ""

        ' Zero has no standard numeral, so N/n is used, matching RomanNumerals.N.
        If Number = 0 Then Return IIf(litereMari, "N", "n").ToString

        ' 2. Forge the Roman numeral's digits together
        IntegerM = Number \ RomanNumerals.M
        Number = Number - IntegerM * RomanNumerals.M
        IntegerCM = Number \ RomanNumerals.CM
        Number = Number - IntegerCM * RomanNumerals.CM
        IntegerD = Number \ RomanNumerals.D
        Number = Number - IntegerD * RomanNumerals.D
        IntegerCD = Number \ RomanNumerals.CD
        Number = Number - IntegerCD * RomanNumerals.CD
        IntegerC = Number \ RomanNumerals.C
        Number = Number - IntegerC * RomanNumerals.C
        IntegerXC = Number \ RomanNumerals.XC
        Number = Number - IntegerXC * RomanNumerals.XC
        IntegerL = Number \ RomanNumerals.L
        Number = Number - IntegerL * RomanNumerals.L
        IntegerXL = Number \ RomanNumerals.XL
        Number = Number - IntegerXL * RomanNumerals.XL
        IntegerX = Number \ RomanNumerals.X
        Number = Number - IntegerX * RomanNumerals.X
        IntegerIX = Number \ RomanNumerals.IX
        Number = Number - IntegerIX * RomanNumerals.IX
        IntegerV = Number \ RomanNumerals.V
        Number = Number - IntegerV * RomanNumerals.V
        IntegerIV = Number \ RomanNumerals.IV
        Number = Number - IntegerIV * RomanNumerals.IV
        IntegerI = Number \ RomanNumerals.I
        Number = Number - IntegerI * RomanNumerals.I

        For i = 1 To IntegerM
            RomanNumber &= IIf(litereMari, "M", "m").ToString
        Next i
        For i = 1 To IntegerCM
            RomanNumber &= IIf(litereMari, "CM", "cm").ToString
        Next i
        For i = 1 To IntegerD
            RomanNumber &= IIf(litereMari, "D", "d").ToString
        Next i
        For i = 1 To IntegerCD
            RomanNumber &= IIf(litereMari, "CD", "cd").ToString
        Next i
        For i = 1 To IntegerC
            RomanNumber &= IIf(litereMari, "C", "c").ToString
        Next i
        For i = 1 To IntegerXC
            RomanNumber &= IIf(litereMari, "XC", "xc").ToString
        Next i
        For i = 1 To IntegerL
            RomanNumber &= IIf(litereMari, "L", "l").ToString
        Next i
        For i = 1 To IntegerXL
            RomanNumber &= IIf(litereMari, "XL", "xl").ToString
        Next i
        For i = 1 To IntegerX
            RomanNumber &= IIf(litereMari, "X", "x").ToString
        Next i
        For i = 1 To IntegerIX
            RomanNumber &= IIf(litereMari, "IX", "ix").ToString
        Next i
        For i = 1 To IntegerV
            RomanNumber &= IIf(litereMari, "V", "v").ToString
        Next i
        For i = 1 To IntegerIV
            RomanNumber &= IIf(litereMari, "IV", "iv").ToString
        Next i
        For i = 1 To IntegerI
            RomanNumber &= IIf(litereMari, "I", "i").ToString
        Next i

        Return RomanNumber ' return result

    End Function

    ''' <summary>
    ''' Rewrites a numeral in canonical upper-case form, for example "iiii" gives "IV". Throws
    ''' on the same input FromRomanNumeral rejects.
    ''' </summary>
    Public Shared Function CorrectRomanNumeral(ByVal Number As String) As String
        Dim IntegerValue As Long = FromRomanNumeral(Number)
        Return ToRomanNumeral(IntegerValue)
    End Function

End Class
