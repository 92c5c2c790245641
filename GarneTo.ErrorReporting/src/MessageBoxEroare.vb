''' <summary>
''' A modal error dialog form: the shared Show builds one, shows it modally and returns the
''' DialogResult it closes with. The private constructor picks which button panels appear from the
''' MessageBoxButtons value. It puts the message and the exception's own message in the header
''' label, and builds a longer text report in the rich text box. The details button then toggles
''' that report and resizes the form, and the copy button puts it on the clipboard.
''' </summary>
Public Class MessageBoxEroare

    Public Shared Shadows Function Show(ByVal buttons As MessageBoxButtons, ByVal detailsButton As Boolean, ByVal copyButton As Boolean, ByVal caption As String, ByVal ErrorMessage As String, ByRef ex As Exception) As DialogResult
        ' The Using block disposes the form once the modal dialog closes, so each call works on a
        ' new instance.
        Using frm As New MessageBoxEroare(buttons, detailsButton, copyButton, caption, ErrorMessage, ex)

            Return frm.ShowDialog()
        End Using
    End Function

    Private Sub New(ByVal buttons As MessageBoxButtons, ByVal detailsButton As Boolean, ByVal copyButton As Boolean, ByVal caption As String, ByVal ErrorMessage As String, ByRef ex As Exception)
        ' This call is required by the designer.
        InitializeComponent()

        ' Only the panels for the chosen set are made visible here; any value not listed leaves
        ' every panel as the designer set it.
        Select Case buttons
            Case MessageBoxButtons.AbortRetryIgnore
                pnlAbort.Visible = True
                pnlRetry.Visible = True
                pnlIgnore.Visible = True
            Case MessageBoxButtons.OK
                pnlOK.Visible = True
            Case MessageBoxButtons.OKCancel
                pnlOK.Visible = True
                pnlCancel.Visible = True
            Case MessageBoxButtons.RetryCancel
                pnlRetry.Visible = True
                pnlCancel.Visible = True
            Case MessageBoxButtons.YesNo
                pnlYes.Visible = True
                pnlNo.Visible = True
            Case MessageBoxButtons.YesNoCancel
                pnlYes.Visible = True
                pnlNo.Visible = True
                pnlCancel.Visible = True
        End Select

        lblTitlu.Text = ErrorMessage
        Me.Text = caption

        RichTextBox1.Text = ErrorMessage

        ' With no exception, both texts hold just ErrorMessage. Otherwise the report follows the
        ' inner chain at most two levels deep, with a different separator line before each level.
        If Not ex Is Nothing Then
            lblTitlu.Text &= vbCrLf & vbCrLf & ex.Message

            RichTextBox1.Text &= vbCrLf & vbCrLf & "------------------------------------------------------" & vbCrLf & vbCrLf & ex.ToString()
            If Not ex.InnerException Is Nothing Then
                RichTextBox1.Text &= vbCrLf & vbCrLf & "######################################################" & vbCrLf & vbCrLf & ex.InnerException.ToString
                If Not ex.InnerException.InnerException Is Nothing Then
                    RichTextBox1.Text &= vbCrLf & vbCrLf & "@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@" & vbCrLf & vbCrLf & ex.InnerException.InnerException.ToString
                End If
            End If
        End If

        pnlDetails.Visible = detailsButton
        pnlCopy.Visible = copyButton
    End Sub

    Private Sub frmMessageBoxEroare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetails.Click
        pnlEroare.Visible = Not pnlEroare.Visible

        ' Width stays fixed and height is the sum of the fixed parts plus 400 when the report is
        ' shown, so parts totalling 150 give 550 expanded and 150 collapsed.
        Me.ClientSize = New Size(Me.ClientSize.Width, pnlDistantierOrizontal1.Height + Me.lblTitlu.Height + pnlDistantierOrizontal2.Height + pnlBottom.Height + pnlDistantierOrizontal3.Height + CInt(IIf(pnlEroare.Visible = True, 400, 0)))
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' The clipboard is cleared first, then receives the whole report text as shown in the box.
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(RichTextBox1.Text)
    End Sub

End Class
