''' <summary>
''' The kinds of copy and the sources of what the shared clipboard holds.
''' </summary>
Public Class ConstanteClipboardValues

    ''' <summary>
    ''' How the items were taken. Muta (move) is Cut, and the rows of a plan are taken with
    ''' clsDataRowTaiate (cut) or clsDataRowCopiat (copy).
    ''' </summary>
    Public Enum TipCopiere
        Copy = 0
        Cut = 1
        despartireGrup = 2
        valoriet = 3
        Muta = Cut
        clsDataRowCopiat = Copy
        clsDataRowTaiate = Cut
    End Enum

    ''' <summary>
    ''' Where the items come from. clsCopyPaste turns paste on in the windows that take each source,
    ''' and several names stand for one source: an estimate's own rows (Deviz, DevizCurent,
    ''' SursaDeviz), resources from the catalogue (SursaCatalog, pasted into estimates only, like
    ''' Component), rows of a recipe (PozitieDeviz, pasted like Manopera into estimates and recipes),
    ''' articles of the indicators (Indicatoare, pasted like Material into estimates and indicators),
    ''' and activities of a plan (frmPM, pasted like FolderArticol into plans).
    ''' </summary>
    Public Enum SursaResursaCopiata
        Deviz = 0
        Material = 1
        Manopera = 2
        Transport = 4
        Component = 5
        FolderArticol = 6
        sursaLPF = 7
        SursaAnaliza = 8
        SursaN1 = 9
        DevizCurent = Deviz
        SursaDeviz = Deviz
        SursaCatalog = Component
        PozitieDeviz = Manopera
        Indicatoare = Material
        frmPM = FolderArticol
    End Enum

    ''' <summary>Paste into an estimate.</summary>
    Public Class PasteSpecialDeviz

        ''' <summary>Where the pasted rows go, from the current row.</summary>
        Public Enum PozitiePasteSpecial
            UltimaPozitie = 0
            DeasupraPozitie = 1
            SubPozitia = 2
            InlocuirePozitie = 3
        End Enum

        ''' <summary>The highest level among the copied rows: resources, articles or chapters.</summary>
        Public Enum TipResurseCopiateMaxim
            None = 0
            Articole = 1
            Capitole = 2
        End Enum

    End Class

End Class
