''' <summary>
''' Groups shared constants: a Long increment base, four one-letter identifiers, and a read-only
''' Integer property backed by a shared field.
''' </summary>
Public Class Constante
    Public Const IncrementBaza As Long = 1000000000000000
    Public Const idFullIsuqid As String = "F"
    Public Const idTrialIsuqid As String = "G"
    Public Const idFullVersiune As String = "H"
    Public Const idTrialVersiune As String = "I"
    Public Shared ReadOnly Property ValoareCodSursa_ResursaStearsa() As Integer
        Get
            Return _valoareCodSursa_ResursaStearsa
        End Get
    End Property
    ''' <summary>
    ''' Private and not assigned anywhere else in this class, so the property above returns 0.
    ''' </summary>
    Private Shared _valoareCodSursa_ResursaStearsa As Integer = 0
End Class
