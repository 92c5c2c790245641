Imports GarneTo.Utilitare

''' <summary>
''' The structure levels other parts compare with &lt;, &gt; and BETWEEN, and the report levels the
''' subfolders of a settlement named after their levels, keep what those comparisons and names rely on.
''' </summary>
Public Class NivelStructuriTests

    Private Shared Sub InInterval(ByVal nivel As enum_NivelStructuri, ByVal minim As enum_NivelStructuri, ByVal maxim As enum_NivelStructuri)
        Assert.True(nivel >= minim AndAlso nivel <= maxim, nivel.ToString("D") & " nu e in " & minim.ToString("D") & ".." & maxim.ToString("D"))
    End Sub

    <Fact>
    Public Sub NiveleleComparateStauInIntervaleleLor()
        ' Levels used as object bounds lie among the structures.
        For Each n As enum_NivelStructuri In {enum_NivelStructuri.Obiect, enum_NivelStructuri.obSubcap_Categorie, enum_NivelStructuri.Subcapitol, enum_NivelStructuri.Agregat, enum_NivelStructuri.ObiectFunctionalDeviz}
            InInterval(n, enum_NivelStructuri.StructuraMin, enum_NivelStructuri.StructuraMax)
        Next
        ' The settlement subfolders are named after their levels' names (UtilInv, updateDBClient): ToString
        ' of each such level, and of its folder level, gives its Decont... name, whatever names stand beside it.
        For Each v As Long In [Enum].GetValues(GetType(enum_NivelStructuri))
            If v = 1002 OrElse v = 1009 OrElse v = 1011 OrElse (v >= 1200 AndAlso v <= 1476) Then
                Assert.StartsWith("Decont", CType(v, enum_NivelStructuri).ToString)
            End If
        Next
        ' Ranges such as "Nivel > A AND Nivel <= B" must not be empty.
        Assert.True(enum_NivelStructuri.Obiect < enum_NivelStructuri.CHELTUIELI_AN)
    End Sub

End Class
