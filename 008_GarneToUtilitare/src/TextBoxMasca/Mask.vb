Namespace TextBoxMasca
    ''' <summary>
    ''' Implicit values start at 0, so None is the value of an unset Mask.
    ''' </summary>
    Public Enum Mask
        None
        DateOnly
        PhoneWithArea
        IpAddress
        SSN
        [Decimal]
        Digit
    End Enum

End Namespace
