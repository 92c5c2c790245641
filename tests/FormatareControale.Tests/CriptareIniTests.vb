' Round-trips one INI-style line through criptareInf and decriptareInf of the singleton grid
' class. It checks that the output is uppercase hex, does not show the plain text, and is not
' restored by another password.
Imports GarneTo.FormatareControale
Imports Xunit

''' <summary>
''' The encryption the INI lines and the registry copy go through (criptareInf/decriptareInf over
''' clsFormatarePanel).
''' </summary>
Public Class CriptareIniTests

    <Fact>
    Public Sub LiniaCriptataSeDecripteazaCuAceeasiParola()
        Dim grid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
        Dim linie As String = "0123456789??C:\Date\Devize??nedefinit??Ionescu ??45000.5"

        Dim criptat As String = grid.criptareInf(linie, "parola-ini")

        ' The output is pairs of uppercase hex digits, so its length is even and it fits as plain
        ' text on an INI line.
        Assert.Matches("^([0-9A-F]{2})+$", criptat)
        Assert.DoesNotContain("Ionescu", criptat)
        Assert.Equal(linie, grid.decriptareInf(criptat, "parola-ini"))
        Assert.NotEqual(linie, decripteazaSauNimic(grid, criptat, "alta-parola"))
    End Sub

    ''' <summary>
    ''' A wrong password may either throw CryptographicException or return other text, and both
    ''' count as not restoring the line.
    ''' </summary>
    Private Shared Function decripteazaSauNimic(ByVal grid As clsFormatareCelulaGrid, ByVal criptat As String, ByVal parola As String) As String
        Try
            Return grid.decriptareInf(criptat, parola)
        Catch ex As System.Security.Cryptography.CryptographicException
            Return Nothing
        End Try
    End Function

End Class
