''' <summary>A node of the indicators tree (frmIndicatoare): its kind is its image index there.</summary>
Public Class clsNod

    Public Enum enumTipNod As Integer
        Varianta = 4
        Norma = 5
    End Enum

End Class
