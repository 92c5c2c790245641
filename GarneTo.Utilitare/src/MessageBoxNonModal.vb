''' <summary>
''' A message window that does not block: Show returns at once and the window stays on top until
''' the user closes it.
''' </summary>
Public Class MessageBoxNonModal
    Inherits Form

    ''' <summary>
    ''' TopMost keeps the window above the application's other windows while it waits to be closed.
    ''' </summary>
    Private Sub New(ByVal text As String, ByVal caption As String, ByVal icon As MessageBoxIcon)
        Me.Text = caption
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.AutoSize = True
        Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        Dim pictograma As Icon = Nothing
        ' MessageBoxIcon.None and any other value leave pictograma Nothing, so no picture is
        ' added.
        Select Case icon
            Case MessageBoxIcon.Error : pictograma = SystemIcons.Error
            Case MessageBoxIcon.Warning : pictograma = SystemIcons.Warning
            Case MessageBoxIcon.Information : pictograma = SystemIcons.Information
            Case MessageBoxIcon.Question : pictograma = SystemIcons.Question
        End Select
        Dim panou As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .Padding = New Padding(10)}
        Dim rand As New FlowLayoutPanel With {.FlowDirection = FlowDirection.LeftToRight, .AutoSize = True}
        If pictograma IsNot Nothing Then rand.Controls.Add(New PictureBox With {.Image = pictograma.ToBitmap, .Size = New Size(32, 32)})
        rand.Controls.Add(New Label With {.Text = text, .AutoSize = True, .MaximumSize = New Size(600, 0)})
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
        ' A form shown with Show is not closed by the button's DialogResult, so the click closes
        ' it explicitly.
        AddHandler btnOK.Click, Sub() Me.Close()
        panou.Controls.Add(rand)
        panou.Controls.Add(btnOK)
        Me.Controls.Add(panou)
        Me.AcceptButton = btnOK
    End Sub

    Public Overloads Shared Sub Show(ByVal text As String, ByVal caption As String, ByVal icon As MessageBoxIcon)
        ' No reference is kept: the window lives on its own, and Close on a form shown this way
        ' also disposes it.
        Dim frm As New MessageBoxNonModal(text, caption, icon)
        frm.Show()
    End Sub
End Class
