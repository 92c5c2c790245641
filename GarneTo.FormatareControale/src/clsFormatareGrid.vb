''' <summary>
''' Plain data holder with public fields and no behaviour. It carries string fields such as
''' SerialHDD and several path fields, Double fields named as dates, Integer flags per module, a
''' clsDrepturiAplicatie.tipuriLicenta value, and version, demo and user details. Callers fill and
''' read the fields directly. Only UserCurent has an explicit initial value, False; the rest start
''' at their type defaults.
''' </summary>
Public Class clsFormatareGrid
    Public SerialHDD As String
    Public CaleaBDserver As String
    Public CaleaBDserverDeconectat As String
    Public CaleaPM As String

    Public DataCurenta As Double
    Public DataStart As Double
    Public DataExpirareAntemasuratoare As Double
    Public DataExpirareEstimator As Double
    Public DataExpirareDecontare As Double
    Public DataExpirareOfertare As Double
    Public DataExpirareProjectManager As Double
    Public DataExpirareComparativ As Double
    Public DataExpirareMentenanta As Double

    Public Antemasuratoare_Activ As Integer
    Public Estimator_Activ As Integer
    Public Decontare_Activ As Integer
    Public Ofertare_Activ As Integer
    Public ProjectManager_Activ As Integer
    Public Comparativ_Activ As Integer
    Public Mentenanta_Activ As Integer

    Public TipLicenta As clsDrepturiAplicatie.tipuriLicenta

    Public DataExpirareContactManager As Double
    Public DataExpirareContactManagerMentenanta As Double
    Public ContactManager_Activ As Integer
    Public ContactManagerMentenanta_Activ As Integer

    Public VariantaApp As String
    Public DemoApp As Boolean
    Public NumeUser As String
    Public UserWin As String
    Public UserCurent As Boolean = False
    Public TipModConectare As Integer


End Class
