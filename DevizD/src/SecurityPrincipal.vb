Imports System.Security.Principal
Imports System.Threading

''' <summary>
''' The logged user as the thread's principal: the identity is the user's name, the roles are the
''' names of his security groups. SetSecurityPrincipal hands back the principal it replaced, so
''' that the log-out can put it back (RestaurarePrincipal).
''' </summary>
Public Class SecurityPrincipal

    Public Shared Function SetSecurityPrincipal(ByVal grupuriSecuritate As Hashtable, ByVal drepturiAcces As Hashtable, ByVal infoUser As Hashtable) As IPrincipal
        Dim principalOriginal As IPrincipal = Thread.CurrentPrincipal

        Dim numeUser As String = String.Empty
        If infoUser IsNot Nothing AndAlso infoUser.ContainsKey("User") Then numeUser = Utilizatori.decriptare(Convert.ToString(infoUser("User")))

        Dim roluri As New List(Of String)
        If grupuriSecuritate IsNot Nothing Then
            For Each grup As Object In grupuriSecuritate.Values
                roluri.Add(Convert.ToString(grup))
            Next
        End If

        Dim principal As New GenericPrincipal(New GenericIdentity(numeUser), roluri.ToArray)
        Thread.CurrentPrincipal = principal
        Return principalOriginal
    End Function

    Public Shared Sub RestaurarePrincipal(ByVal principalOriginal As IPrincipal)
        If principalOriginal IsNot Nothing Then Thread.CurrentPrincipal = principalOriginal
    End Sub

End Class
