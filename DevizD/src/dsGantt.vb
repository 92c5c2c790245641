Partial Public Class dsGantt

    Partial Public Class TaskDataTable

        ''' <summary>
        ''' Numbers PozitieGeneral in tree order, so that sorting by it lists every task followed by
        ''' its subtasks: a depth-first walk over the SubTasks relation, siblings by Pozitie, each
        ''' task _pasPozitie after the one before. Tasks without a parent task in the table are the
        ''' roots.
        ''' </summary>
        Public Sub RecalcularePozitieReal()
            Dim pozitie As Long = 0
            For Each radacina As TaskRow In Me.Select(String.Empty, Me.PozitieColumn.ColumnName)
                If radacina.TaskRow Is Nothing Then
                    numerotarePozitieGeneral(radacina, pozitie)
                End If
            Next
        End Sub

        Private Sub numerotarePozitieGeneral(ByVal task As TaskRow, ByRef pozitie As Long)
            pozitie += _pasPozitie
            task.PozitieGeneral = pozitie
            For Each subTask As TaskRow In Me.Select(Me.codParinteColumn.ColumnName & " = '" & task.codTask.Replace("'", "''") & "'", Me.PozitieColumn.ColumnName)
                numerotarePozitieGeneral(subTask, pozitie)
            Next
        End Sub

    End Class

End Class
