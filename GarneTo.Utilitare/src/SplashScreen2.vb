''' <summary>
''' A small borderless "please wait" window with a message, shown over a long operation and
''' closed by the caller when it ends.
''' </summary>
Public Class SplashScreen2
    Inherits Form

    Public Sub New(ByVal mesaj As String)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.ControlBox = False
        Me.Text = String.Empty
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.Size = New Size(420, 90)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.Controls.Add(New Label With {.Text = mesaj, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub

    ''' <summary>
    ''' Paints the window at once, since the caller keeps the UI thread busy afterwards.
    ''' </summary>
    Public Overloads Sub Show()
        MyBase.Show()
        Me.Refresh()
    End Sub
End Class
