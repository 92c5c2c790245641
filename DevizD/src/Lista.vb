' Lista holds a resource list's code, type, symbol and name. The parameterless constructor leaves
' them at their defaults, and the code-taking one loads them from ListaResurse in one query.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB

Public Class Lista

    Public Property codLista As Long
    Public Property TipLista As Long
    Public Property Simbol As String
    Public Property Denumire As String

        Public Sub New()

        End Sub

        Public Sub New(ByVal codList As Long)
        Dim strCmd As String
        strCmd = "SELECT Tip, codEx, Denumire FROM ListaResurse WHERE codListaResurse = " & codList
        Dim cmd As New SqlDataAdapter(strCmd, dataBaseConnectionString)
        Dim dt As New DataTable
        cmd.Fill(dt)
        cmd.Dispose()

        ' When no row matches, nothing is thrown and the properties stay at 0 and Nothing, so
        ' callers must test codLista themselves.
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                ' A NULL Tip aborts construction with an exception. codEx and Denumire go through
                ' CStr, so a NULL in either of them throws as well.
                If IsDBNull(.Item("Tip")) Then
                    Throw New Exception("Lista selectata nu prea are tip (adica 1, 3 sau cat poate sa fie) :(")
                Else
                    Me.codLista = codList
                    Me.TipLista = CLng(.Item("Tip"))
                    Me.Simbol = CStr(.Item("codEx"))
                    Me.Denumire = CStr(.Item("Denumire"))
                End If
            End With
        End If
    End Sub
End Class
