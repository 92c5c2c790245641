''' <summary>
''' The kinds of file and level shown in the investments tree. Each value is also the index of
''' its icon in Investitii_DataSourceTreeview.ilstFolder.
''' </summary>
Public Class Fisiere

    Public Enum enum_NivelFisier As Integer
        Folder = 0
        NivelInvestitie = 1
        NivelObiect = 2
        NivelDeviz = 3
        NivelDecont = 4
    End Enum

End Class
