''' <summary>
''' Names shared by the applications of the package.
''' </summary>
Public Class Common

    ''' <summary>
    ''' Internal application codes, the same as CodAplicatiiDisponibile_PachetISDP_02 and the
    ''' indexes of clsFormatareTree.aplicatie.
    ''' </summary>
    Public Enum TipAplicatii As Long
        SuprafetePenetranteMDM_Antemasuratoare = 11
        SuprafetePenetranteMDM_Estimator = 12
        SuprafetePenetranteMDM_Decontare = 13
        SuprafetePenetranteMDM_Ofertare = 14
        SuprafetePenetranteMDM_ProjectManager = 15
        SuprafetePenetranteMDM_Comparativ = 16
    End Enum

End Class
