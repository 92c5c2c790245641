''' <summary>
''' The start window: frmWinDoc shows it while it starts, writes each step in lblPbar and moves
''' prbWinDoc while it formats the windows, then closes it.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblVersiune.Text = "Versiunea " & Application.ProductVersion
    End Sub

End Class
