''' <summary>
''' Callers read the public radio buttons. Overwrite starts checked.
''' </summary>
Public Class frmFisierExportToExcel

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

End Class
