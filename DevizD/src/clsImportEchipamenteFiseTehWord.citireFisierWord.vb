' Starts Word, opens the file and passes each table in order to citireContinutTabel; once the file
' is open, the document is closed and Word quits even if reading a table throws.
Imports Microsoft.Office.Interop

Partial Public Class clsImportEchipamenteFiseTehWord

    ''' <summary>Opens the document in Word and reads each of its tables (citireContinutTabel).</summary>
    Private Sub citireFisierWord(ByVal caleFisier As String)
        Dim aplicatie As Word.Application = New Word.ApplicationClass()
        Dim document As Word.Document = aplicatie.Documents.Open(caleFisier)
        Try
            ' Word collections start at 1, so the loop runs from 1 to Count and does nothing when
            ' there are no tables.
            For i As Integer = 1 To document.Tables.Count
                Dim tabel As Word.Table = document.Tables(i)
                citireContinutTabel(tabel)
            Next
        Finally
            document.Close()
            aplicatie.Quit(Nothing, Nothing, Nothing)
        End Try
    End Sub

End Class
