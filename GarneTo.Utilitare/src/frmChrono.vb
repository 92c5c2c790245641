''' <summary>
''' A timing window: startCronometrare starts the clock, timpIntermediar and stopCronometrare add
''' a line with the operation, the time since the previous line and the total.
''' </summary>
Public Class frmChrono
    Inherits Form

    Private ReadOnly _ceas As New Stopwatch
    Private _ultim As TimeSpan
    Private ReadOnly _lista As New ListBox With {.Dock = DockStyle.Fill, .HorizontalScrollbar = True}

    Public Sub New()
        Me.Text = "Cronometru"
        Me.Size = New Size(500, 300)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.Add(_lista)
    End Sub

    Public Sub startCronometrare()
        _lista.Items.Clear()
        _ultim = TimeSpan.Zero
        _ceas.Reset()
        _ceas.Start()
    End Sub

    Public Sub timpIntermediar(ByVal operatiune As String)
        Dim acum As TimeSpan = _ceas.Elapsed
        _lista.Items.Add(String.Format("{0}: {1:0.000} s (total {2:0.000} s)", operatiune, (acum - _ultim).TotalSeconds, acum.TotalSeconds))
        _ultim = acum
    End Sub

    Public Sub stopCronometrare(ByVal operatiune As String)
        timpIntermediar(operatiune)
        _ceas.Stop()
    End Sub
End Class
