Partial Class DSDate
    Partial Class TreeViewSourceDataTable

        ''' <summary>
        ''' Counts the ancestors of a row that this table holds: a row whose parent is not in the
        ''' table stays at the nivel it was given, each parent found adds one. Called with 0, a
        ''' top row gives 0 and its children 1.
        ''' </summary>
        Public Sub getLevel(ByVal row As TreeViewSourceRow, ByRef nivel As Long)
            If row Is Nothing OrElse row.IscodParinteNull Then Return
            Dim parinte As TreeViewSourceRow = Me.FindBycodNod(row.codParinte)
            If parinte Is Nothing OrElse parinte Is row Then Return
            nivel += 1
            Me.getLevel(parinte, nivel)
        End Sub

        ''' <summary>
        ''' The codes of every row below codNod, comma separated ("5, 7, 9"), with codNod itself
        ''' first when inclusivNod is set. A row under one of them has its codParinte in the list.
        ''' Empty when there is none.
        ''' </summary>
        Public Function getCoduriParintiSubStructuri(ByVal codNod As Long, ByVal inclusivNod As Boolean) As String
            Dim coduri As New List(Of String)
            If inclusivNod Then coduri.Add(codNod.ToString)
            Dim deVazut As New Queue(Of Long)
            Dim vazute As New HashSet(Of Long)
            deVazut.Enqueue(codNod)
            vazute.Add(codNod)
            While deVazut.Count > 0
                Dim cod As Long = deVazut.Dequeue
                For Each copil As TreeViewSourceRow In Me.Select(Me.codParinteColumn.ColumnName & " = " & cod.ToString)
                    If vazute.Add(copil.codNod) Then
                        coduri.Add(copil.codNod.ToString)
                        deVazut.Enqueue(copil.codNod)
                    End If
                Next
            End While
            Return String.Join(", ", coduri.ToArray)
        End Function

        ''' <summary>
        ''' Drops the empty items of a comma separated list: " , 1, , 2, " gives "1, 2".
        ''' </summary>
        Public Shared Function scoateVirgulele(ByVal lista As String) As String
            If lista Is Nothing Then Return String.Empty
            Dim coduri As New List(Of String)
            For Each cod As String In lista.Split(","c)
                If cod.Trim.Length > 0 Then coduri.Add(cod.Trim)
            Next
            Return String.Join(", ", coduri.ToArray)
        End Function

    End Class
End Class
