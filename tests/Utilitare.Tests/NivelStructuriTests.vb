Imports GarneTo.Utilitare

''' <summary>
''' The structure levels other parts compare with &lt;, &gt; and BETWEEN, and the report levels the
''' subfolder loops of UtilInv walk one by one, keep the ranges those comparisons rely on.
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
        ' The settlement subfolders are created from the first to the last level of each block.
        InInterval(enum_NivelStructuri.DecontDeviz_Operatiuni, enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim + 1, enum_NivelStructuri.DecontDeviz_Manual)
        InInterval(enum_NivelStructuri.DecontDeviz_Manual, enum_NivelStructuri.DecontDeviz_Operatiuni, enum_NivelStructuri.DecontDeviz_FolderRapoarteMaxim - 1)
        InInterval(enum_NivelStructuri.DecontEchipament_MFM, enum_NivelStructuri.DecontEchipament_FolderRapoarteMinim + 1, enum_NivelStructuri.DecontEchipament_Manual)
        InInterval(enum_NivelStructuri.DecontEchipament_Manual, enum_NivelStructuri.DecontEchipament_MFM, enum_NivelStructuri.DecontEchipament_FolderRapoarteMaxim - 1)
        InInterval(enum_NivelStructuri.SituatiePlata_Defalcat_CI, enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim_Defalcat + 1, enum_NivelStructuri.SituatiePlata_Defalcat_UTI)
        InInterval(enum_NivelStructuri.SituatiePlata_Defalcat_UTI, enum_NivelStructuri.SituatiePlata_Defalcat_CI, enum_NivelStructuri.DecontInvestitie_FolderRapoarteMaxim_Defalcat - 1)
        InInterval(enum_NivelStructuri.SituatiePlata_Cumulat_CI, enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim_Cumulat + 1, enum_NivelStructuri.SituatiePlata_Cumulat_UTI)
        InInterval(enum_NivelStructuri.SituatiePlata_Cumulat_UTI, enum_NivelStructuri.SituatiePlata_Cumulat_CI, enum_NivelStructuri.DecontInvestitie_FolderRapoarteMaxim_Cumulat - 1)
        ' Ranges such as "Nivel > A AND Nivel <= B" must not be empty.
        Assert.True(enum_NivelStructuri.Obiect < enum_NivelStructuri.CHELTUIELI_AN)
        Assert.True(enum_NivelStructuri.CSP_Extrase_Resurse <= enum_NivelStructuri.CSP_Centralizator)
        Assert.True(enum_NivelStructuri.note_realizare <= enum_NivelStructuri.note_renuntare)
        Assert.True(enum_NivelStructuri.note_realizare_liste_echip <= enum_NivelStructuri.note_renuntare_lista_echip)
        Assert.True(enum_NivelStructuri.note_realizare_decont <= enum_NivelStructuri.note_renuntare_decont)
    End Sub

End Class
