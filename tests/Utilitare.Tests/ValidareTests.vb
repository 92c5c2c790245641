Imports GarneTo.Utilitare

''' <summary>
''' Validare's answers are the first commit's (Ok, Zero, SubZero, Eroare, Gol; Ok, Eroare, Gol,
''' Duplicat): the names its callers test for them are those answers under other names.
''' </summary>
Public Class ValidareTests

    <Fact>
    Public Sub RaspunsurileValidarii_SuntCeleTestateDeApelanti()
        ' An empty entry, as the wizards' and grids' checks name it.
        For Each r As Validare.RaspunsNumeric In {Validare.RaspunsNumeric.Empty, Validare.RaspunsNumeric.Void, Validare.RaspunsNumeric.Null,
                                                  Validare.RaspunsNumeric.Vid, Validare.RaspunsNumeric.EsteNull, Validare.RaspunsNumeric.ValoareaGoala}
            Assert.Equal(Validare.isDecimal(""), r)
        Next
        ' Text that is no number.
        For Each r As Validare.RaspunsNumeric In {Validare.RaspunsNumeric.NotNumeric, Validare.RaspunsNumeric.NEnumeric, Validare.RaspunsNumeric.NuEsteNumar,
                                                  Validare.RaspunsNumeric.ValoareNoNumerica, Validare.RaspunsNumeric.valoareInvalida}
            Assert.Equal(Validare.isDecimal("abc"), r)
        Next
        ' A number.
        For Each r As Validare.RaspunsNumeric In {Validare.RaspunsNumeric.Valid, Validare.RaspunsNumeric.Corect, Validare.RaspunsNumeric.ALL_GOOD,
                                                  Validare.RaspunsNumeric.Decimal, Validare.RaspunsNumeric.ValoareOK}
            Assert.Equal(Validare.isDecimal("12,5"), r)
        Next
        ' isInteger tells zero and negatives apart.
        Assert.Equal(Validare.isInteger("0"), Validare.RaspunsNumeric.ValoareZero)
        Assert.Equal(Validare.isInteger("-3"), Validare.RaspunsNumeric.Negativ)
        ' An empty name is the uniqueness check's Gol, whatever the table.
        For Each r As Validare.RaspunsUnicitate In {Validare.RaspunsUnicitate.CampVid, Validare.RaspunsUnicitate.Null, Validare.RaspunsUnicitate.Void,
                                                    Validare.RaspunsUnicitate.EsteNull, Validare.RaspunsUnicitate.ValoareGoala}
            Assert.Equal(Validare.isUnic("", "Manopera", "Denumire=''"), r)
        Next
        Assert.Equal(Validare.RaspunsUnicitate.Duplicat, Validare.RaspunsUnicitate.Exista)
        Assert.Equal(Validare.RaspunsUnicitate.Ok, Validare.RaspunsUnicitate.Unic)
    End Sub

    <Fact>
    Public Sub IsInteger_NumarPesteDomeniulInteger_EsteEroare()
        ' A number typed past Integer's range is an error answer, not an exception.
        Assert.Equal(Validare.RaspunsNumeric.Eroare, Validare.isInteger("99999999999"))
    End Sub

End Class
