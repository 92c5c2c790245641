''' <summary>A node of the indicators tree (frmIndicatoare): its kind is its image index there.</summary>
Public Class clsNod

    Public Enum enumTipNod As Integer
        Varianta = 5
        Norma = 4
    End Enum

End Class
