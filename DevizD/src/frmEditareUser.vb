''' <summary>
''' A SQL Server login's name and password for frmCreareLoginSQL: with a name, only its password
''' is changed (entered twice). The caller reads nume and parola after OK.
''' </summary>
Public Class frmEditareUser

    Public Sub New(ByVal numeUtilizator As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        tbUser.Text = numeUtilizator
        If Not String.IsNullOrEmpty(numeUtilizator) Then
            tbUser.ReadOnly = True
            Me.ActiveControl = tbParola
        End If
    End Sub

    Public ReadOnly Property nume() As String
        Get
            Return tbUser.Text.Trim
        End Get
    End Property

    Public ReadOnly Property parola() As String
        Get
            Return tbParola.Text
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ErrorProvider1.Clear()
        If nume.Length = 0 Then
            ErrorProvider1.SetError(tbUser, "Introduceti numele utilizatorului!")
            Me.DialogResult = DialogResult.None
            Return
        End If
        If tbParola.Text <> tbConfirmare.Text Then
            ErrorProvider1.SetError(tbConfirmare, "Parola si confirmarea ei difera!")
            Me.DialogResult = DialogResult.None
            Return
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
