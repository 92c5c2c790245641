''' <summary>
''' The resource group that frmPM.Comasare creates: its estimate, its code and its position in the
''' estimate, by which the caller finds the new task row.
''' </summary>
Public Class GrupResursa
    Public _codDeviz As Long
    Public _codGrupResursa As Long
    Public _PozitieInDeviz As Long

    Public Sub New(ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long)
        _codDeviz = codDeviz
        _codGrupResursa = codGrupResursa
        _PozitieInDeviz = PozitieInDeviz
    End Sub
End Class
