' A tab page that builds its own WebBrowser docked to fill the page, so addBrowser can navigate it
' through the Browser property.
Imports DataSourceComponents

Public Class tabBrowser

    Private _browser As New WebBrowser

    Property Browser() As WebBrowser
        Get
            Return _browser
        End Get
        Set(ByVal value As WebBrowser)
            _browser = value
        End Set
    End Property

    Public Sub New()
        Me.SuspendLayout()
        Browser.Dock = DockStyle.Fill
        BackColor = Color.Silver
        Me.ClientSize = New System.Drawing.Size(907, 418)
        Me.Controls.Add(Browser)
        Me.Name = "frmFisaTehnicaViewer"
        Me.Text = "Fise tehnice"
        Me.ResumeLayout(False)
    End Sub

End Class
