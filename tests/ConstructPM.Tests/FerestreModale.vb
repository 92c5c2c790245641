Imports System.Linq

' The forms under test share static state and open modal windows: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Closes the modal windows a job opens: while in use, a timer on the test's thread closes each
''' visible modal window and notes the title and text of each message box.
''' </summary>
Friend Class FerestreModale
    Implements IDisposable

    Private ReadOnly _timer As New Timer()
    Public ReadOnly Mesaje As New List(Of String)

    Public Sub New()
        _timer.Interval = 100
        AddHandler _timer.Tick, AddressOf Verifica
        _timer.Start()
    End Sub

    Private Sub Verifica(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then Mesaje.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)))
            f.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
