' Converts between month numbers 1 to 12 and lowercase Romanian month names, with two shared
' functions that are exact inverses of each other over those twelve values.
#Region "Class document"

#Region "Mod de utilizare"
#End Region

#Region "Actualizari"
#End Region

#Region "Probleme cunoscute"
#End Region

#End Region
Public Class DataRomaneasca

    ''' <summary>
    ''' Any value outside 1 to 12, including 0 or a negative number, throws a plain Exception whose
    ''' message includes the value received; for example, 13 throws rather than wrapping to January.
    ''' </summary>
    Public Shared Function numeLuna(ByVal ordine As Int64) As String
        Select Case ordine
            Case 1
                Return "ianuarie"
            Case 2
                Return "februarie"
            Case 3
                Return "martie"
            Case 4
                Return "aprilie"
            Case 5
                Return "mai"
            Case 6
                Return "iunie"
            Case 7
                Return "iulie"
            Case 8
                Return "august"
            Case 9
                Return "septembrie"
            Case 10
                Return "octombrie"
            Case 11
                Return "noiembrie"
            Case 12
                Return "decembrie"
            Case Else
                Throw New Exception("Valoarea trebuie sa fie intre 1 si 12 inclusiv. Valoarea primita: " & ordine)
        End Select
    End Function
    ''' <summary>
    ''' The name must match exactly, so under the default binary comparison "Martie" or "martie "
    ''' throws. Round trip: indexLuna(numeLuna(3)) returns 3.
    ''' </summary>
    Public Shared Function indexLuna(ByVal nume As String) As Integer
        Select Case nume
            Case "ianuarie" 
                Return 1
            Case "februarie" 
                Return 2
            Case "martie" 
                Return 3
            Case "aprilie" 
                Return 4
            Case "mai" 
                Return 5
            Case "iunie" 
                Return 6
            Case "iulie" 
                Return 7
            Case "august" 
                Return 8
            Case "septembrie" 
                Return 9
            Case "octombrie" 
                Return 10
            Case "noiembrie" 
                Return 11
            Case "decembrie" 
                Return 12
            Case Else
                Throw New Exception("Numele nu este prevazut: " & nume)
        End Select
    End Function
End Class
