' Dialog that asks for a text to replace and its replacement. The caller passes the initial search
' text to the constructor, shows the form, and after OK reads both values through the two
' properties. OK is refused while the search text is blank.
Option Compare Text

Public Class frmInlocuireString

    Public Property TextDeInlocuit() As String
        Get
            Return txtInlocuieste.Text
        End Get

        Set(ByVal value As String)
            Me.txtInlocuieste.Text = value
        End Set
    End Property

    Public Property TextNou() As String
        Get
            Return Me.txtCu.Text
        End Get

        Set(ByVal value As String)
            Me.txtCu.Text = value
        End Set
    End Property

    Public Sub New(ByVal textDeInlocuit As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtInlocuieste.Text = textDeInlocuit

        ' Colours come from the shared application formatting settings.
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtCu.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtInlocuieste.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Trimming makes whitespace-only input count as empty. In that case the error is shown
        ' beside the box and DialogResult is not set.
        If (txtInlocuieste.Text.Trim() = "") Then
            ErrorProvider1.SetError(txtInlocuieste, "Trebuie sa introduceti un text de inlocuit!")
            Return
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
