''' <summary>The material lists' resource kinds, as Resursa.Tip holds them.</summary>
Public Class utilListeMateriale

    Public Enum enum_LM_Columns_Tip As Integer
        Material = 1
        Manopera = 2
        Utilaj = 3
        Transport = 4
    End Enum

End Class
