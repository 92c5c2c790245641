''' <summary>
''' Holds one user's licence record: disk serial, database and application paths, dates kept as
''' Decimal numbers, variant, demo flag, names, current-user flag and connection mode.
''' </summary>
Public Class Utilizator

    Public SerialHDD As String
    Public CaleaBDserver As String
    Public CaleaBDserverDeconectat As String
    Public CaleaPM As String
    Public DataCurenta As Decimal
    Public DataStart As Decimal
    Public DataFinish As Decimal
    Public DataAbonamentCC As Decimal
    Public DataAbonamentPM As Decimal
    Public VariantaApp As String
    Public DemoApp As Boolean
    Public NumeUser As String
    Public UserWin As String
    Public UserCurent As Boolean = False
    Public TipModConectare As Integer

End Class
