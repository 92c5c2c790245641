' Lists the masks a TextBoxMasca filters keys by: digit-only, decimal, signed decimal, or
' unfiltered for the rest.
Namespace TextBoxMasca
    Public Enum Mask
        None
        DateOnly
        PhoneWithArea
        IpAddress
        SSN
        [Decimal]
        Digit
        ''' <summary>
        ''' Implicit values run 0 to 6, so numbering continues at 7 without gaps or duplicates.
        ''' </summary>
        Alphanumeric = 7
        CodEx = 8
        Decimal2 = 9
        Libera = 10
        Nr2 = 11
        Numar = 12
        Numeric = 13
        NumericNeg = 14
        Numerik = 15
        PRETMATERIALOFERTA = 16
        Text = 17
        [Integer] = 18
    End Enum

End Namespace
