''' <summary>
''' Dialog that shows a text in a rich text box under a caption; the caller reads the possibly
''' edited text back through Continut and learns the user's choice from DialogResult.
''' </summary>
Public Class frmRichTextBox
    Public Sub New(ByVal Text As String, ByVal Caption As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = Caption
        rtbContinut.Text = Text
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        rtbContinut.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
    End Sub
    Property Continut() As String
        Get
            Return rtbContinut.Text
        End Get
        Set(ByVal Value As String)
            rtbContinut.Text = Value
        End Set
    End Property
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' When the form is shown with ShowDialog, setting DialogResult hides it and returns this
        ' value, so no explicit Close is needed.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
