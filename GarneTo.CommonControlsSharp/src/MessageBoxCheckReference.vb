''' <summary>
''' A message box with a "don't ask again" check box. The caller keeps the check box state and the
''' answer in the two variables it passes by reference: once the box was checked, Show no longer
''' appears and returns the answer kept.
''' </summary>
Public Class MessageBoxCheckReference
    Inherits Form

    ''' <summary>
    ''' Read by Show after ShowDialog returns and before the Using block disposes the form.
    ''' </summary>
    Private ReadOnly _chkNuMaiIntreba As New CheckBox

    Private Sub New(ByVal textCheck As String, ByVal mesaj As String, ByVal titlu As String,
                    ByVal butoane As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal raspunsImplicit As DialogResult)
        Me.Text = titlu
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Font = SystemFonts.MessageBoxFont

        ' This is the left edge of the text and check box: 12 with no icon, or 56 with one, which
        ' leaves the 32-pixel icon at x 12 plus a 12-pixel gap.
        Dim stanga As Integer = 12
        Dim imagine As Icon = IconPentru(icon)
        If imagine IsNot Nothing Then
            Me.Controls.Add(New PictureBox With {.Image = imagine.ToBitmap, .Size = New Size(32, 32), .Location = New Point(12, 12)})
            stanga = 56
        End If
        ' A MaximumSize height of 0 leaves the height unbounded, so long messages wrap at 480
        ' pixels and grow downward.
        Dim eticheta As New Label With {.Text = mesaj, .AutoSize = True, .MaximumSize = New Size(480, 0), .Location = New Point(stanga, 16)}
        Me.Controls.Add(eticheta)
        ' The check box goes below the lower of the label and the icon's bottom edge (12 + 32 =
        ' 44), plus 12, so a one-line label still puts it at 56.
        Dim sus As Integer = Math.Max(eticheta.Bottom, 44) + 12

        _chkNuMaiIntreba.Text = textCheck
        _chkNuMaiIntreba.AutoSize = True
        _chkNuMaiIntreba.Location = New Point(stanga, sus)
        Me.Controls.Add(_chkNuMaiIntreba)
        sus = _chkNuMaiIntreba.Bottom + 14

        Dim raspunsuri() As DialogResult = RaspunsuriPentru(butoane)
        Dim butoaneCreate As New List(Of Button)
        For index As Integer = 0 To raspunsuri.Length - 1
            Dim buton As New Button With {.Text = TextButon(raspunsuri(index)), .DialogResult = raspunsuri(index), .Size = New Size(88, 26)}
            butoaneCreate.Add(buton)
            Me.Controls.Add(buton)
            ' The button matching raspunsImplicit becomes the default, and the first button holds
            ' the role only until then. For YesNo with No passed, Yes is set at index 0 and
            ' replaced by No at index 1. With no match, the first button stays the default.
            If raspunsuri(index) = raspunsImplicit OrElse (index = 0 AndAlso Me.AcceptButton Is Nothing) Then Me.AcceptButton = buton
            ' Escape then closes with Cancel, or with the only button's answer when there is just
            ' one. YesNo and AbortRetryIgnore get no cancel button.
            If raspunsuri(index) = DialogResult.Cancel OrElse raspunsuri.Length = 1 Then Me.CancelButton = buton
        Next
        ' Each button is 88 wide with a 6-pixel gap, so each takes 94 less the last gap: three
        ' buttons take 3 * 94 - 6 = 276.
        Dim latimeButoane As Integer = butoaneCreate.Count * 94 - 6
        Dim latime As Integer = Math.Max(Math.Max(eticheta.Right, _chkNuMaiIntreba.Right), stanga + latimeButoane) + 12
        ' The button row is right-aligned and ends 12 pixels inside the right edge.
        Dim x As Integer = latime - 12 - latimeButoane
        For Each buton As Button In butoaneCreate
            buton.Location = New Point(x, sus)
            x += 94
        Next
        Me.ClientSize = New Size(latime, sus + 26 + 12)
        ' The button of the answer given by the caller starts focused.
        Me.ActiveControl = CType(Me.AcceptButton, Control)
    End Sub

    ''' <summary>
    ''' With bifat True, returns rezultat without showing anything. Otherwise shows the message with
    ''' rezultat's button as the default one, and after the answer sets rezultat to it and bifat to
    ''' the check box state.
    ''' </summary>
    Public Overloads Shared Function Show(ByRef bifat As Boolean, ByRef rezultat As DialogResult, ByVal textCheck As String, ByVal mesaj As String,
                                          Optional ByVal titlu As String = "", Optional ByVal butoane As MessageBoxButtons = MessageBoxButtons.OK,
                                          Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.None) As DialogResult
        ' Once the box was checked, the kept answer is returned and nothing is shown.
        If bifat Then Return rezultat
        Using frm As New MessageBoxCheckReference(textCheck, mesaj, titlu, butoane, icon, rezultat)
            ' Closing with the title bar's close box gives Cancel, which is then stored in
            ' rezultat like any other answer.
            Dim raspuns As DialogResult = frm.ShowDialog()
            bifat = frm._chkNuMaiIntreba.Checked
            rezultat = raspuns
            Return raspuns
        End Using
    End Function

    Private Shared Function RaspunsuriPentru(ByVal butoane As MessageBoxButtons) As DialogResult()
        Select Case butoane
            Case MessageBoxButtons.OKCancel : Return {DialogResult.OK, DialogResult.Cancel}
            Case MessageBoxButtons.AbortRetryIgnore : Return {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
            Case MessageBoxButtons.YesNoCancel : Return {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
            Case MessageBoxButtons.YesNo : Return {DialogResult.Yes, DialogResult.No}
            Case MessageBoxButtons.RetryCancel : Return {DialogResult.Retry, DialogResult.Cancel}
            ' OK and any value not listed fall back to a single OK button.
            Case Else : Return {DialogResult.OK}
        End Select
    End Function

    Private Shared Function TextButon(ByVal raspuns As DialogResult) As String
        Select Case raspuns
            Case DialogResult.Yes : Return "Da"
            Case DialogResult.No : Return "Nu"
            Case DialogResult.Cancel : Return "Anulare"
            Case DialogResult.Abort : Return "Abandon"
            Case DialogResult.Retry : Return "Reincercare"
            Case DialogResult.Ignore : Return "Ignorare"
            Case Else : Return "OK"
        End Select
    End Function

    ''' <summary>
    ''' Warning, Asterisk, Hand and Stop share values with the cases listed, so they map too. None
    ''' gets no picture, and the text then starts at 12.
    ''' </summary>
    Private Shared Function IconPentru(ByVal icon As MessageBoxIcon) As Icon
        Select Case icon
            Case MessageBoxIcon.Error : Return SystemIcons.Error
            Case MessageBoxIcon.Question : Return SystemIcons.Question
            Case MessageBoxIcon.Exclamation : Return SystemIcons.Exclamation
            Case MessageBoxIcon.Information : Return SystemIcons.Information
            Case Else : Return Nothing
        End Select
    End Function

End Class
