Imports System.Reflection

' The forms under test share static state and open modal windows: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows a job opens: while it is in use, a timer on the test's thread hands
''' each visible modal window to the given handler (which must close it), and notes the text of
''' each message box it closes.
''' </summary>
Friend Class FerestreModale
    Implements IDisposable

    Private ReadOnly _timer As New Timer()
    Private ReadOnly _raspuns As Action(Of Form)
    Public ReadOnly Mesaje As New List(Of String)

    Public Sub New(Optional ByVal raspuns As Action(Of Form) = Nothing)
        _raspuns = raspuns
        _timer.Interval = 100
        AddHandler _timer.Tick, AddressOf Verifica
        _timer.Start()
    End Sub

    Private Sub Verifica(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Mesaje.Add(f.Text & ": " & TextMesaj(f))
                f.Close()
            ElseIf _raspuns IsNot Nothing Then
                _raspuns(f)
            Else
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Mono's message box draws its text itself and keeps it in a field.</summary>
    Private Shared Function TextMesaj(ByVal f As Form) As String
        Dim camp As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If camp Is Nothing Then Return ""
        Return CStr(camp.GetValue(f))
    End Function

    Public Shared Function Control(ByVal parinte As Control, ByVal nume As String) As Control
        Return parinte.Controls.Find(nume, True).Single()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
