''' <summary>
''' Holds six fixed hyphen-prefixed option strings as public compile-time constants, read without
''' creating an instance.
''' </summary>
Public Class ParametriPornire
    Public Const Antemasuratoare As String = "-am"
    Public Const Oferte As String = "-of"
    Public Const Contracte As String = "-ct"
    Public Const DevizGeneral As String = "-dg"
    Public Const ProjectManager As String = "-pm"
    Public Const Administrare As String = "-administrare"
End Class
