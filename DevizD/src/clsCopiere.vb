''' <summary>
''' One task waiting to be pasted in the project window (frmPM): the copied task and the task it
''' goes under. The copies run one after another on a BackgroundWorker, which gets this as its
''' argument and hands it back as its result.
''' </summary>
Public Class clsCopiere
    Public _drActivitate As dsGantt.TaskRow
    Public _drParinteDestinatie As dsGantt.TaskRow

    Public Sub New(ByVal drActivitate As dsGantt.TaskRow, ByVal drParinteDestinatie As dsGantt.TaskRow)
        _drActivitate = drActivitate
        _drParinteDestinatie = drParinteDestinatie
    End Sub
End Class
