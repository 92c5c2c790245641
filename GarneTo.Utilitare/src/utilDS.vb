' Renumbers a position column in a DataTable so the rows matching a filter get 1, 2, 3… in the
' requested sort order.
Imports System.Runtime.InteropServices


Public Class utilDS

    Public Shared Sub reordonarePozitie(ByRef dt As DataTable, ByVal numeCampPozitie As String, ByVal filterString As String, ByVal sortString As String)
        'reordoneaza campul numeCampPozitie in tabela dt
        Dim ghost As DataRow, vecA As DataRow
        Dim listaVectori As New List(Of DataRow)

        For Each ghost In dt.Select(filterString, sortString)
            listaVectori.Add(ghost)
        Next

        For Each vecA In listaVectori
            ' IndexOf returns each row's zero-based place in the sorted list, so the third
            ' selected row gets 3; rows outside the filter keep their value.
            vecA(numeCampPozitie) = listaVectori.IndexOf(vecA) + 1
        Next
    End Sub

End Class
