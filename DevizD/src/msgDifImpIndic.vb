''' <summary>
''' Shows the importers' differences between the file and the database (the caller binds them to
''' dgvDif) and asks whether to go on: Da answers Yes, Nu answers No.
''' </summary>
Public Class msgDifImpIndic

    Private Sub msgDifImpIndic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

End Class
