''' <summary>
''' Layout only; Cancel closes with DialogResult.Cancel, OK sets no result itself.
''' </summary>
Public Class ImpInvestitie
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
