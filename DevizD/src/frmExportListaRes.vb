''' <summary>
''' txtAdresa is read-only, so only code can set the destination path.
''' </summary>
Public Class frmExportListaRes

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
