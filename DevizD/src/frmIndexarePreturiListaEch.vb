' Modal dialog that collects a percentage for price indexing. OK checks that the text is numeric,
' stores it in Procent and closes with DialogResult.OK. Cancel closes without storing a value, so
' callers should read Procent only after an OK result.
Imports GarneTo.Utilitare

Public Class frmIndexarePreturiListaEch

    Private _procent As Decimal
    Private _valid As Boolean

    Public ReadOnly Property Procent() As Decimal
        Get
            Return _procent
        End Get
    End Property

    ''' <summary>
    ''' Only checks that the text is numeric, so zero and negative values are accepted.
    ''' </summary>
    Private Function ValidareFormular() As Boolean

        ' 1 - format valoare
        If IsNumeric(txtProcent.Text) = False Then
            MessageBox.Show("Valoarea trebuie sa fie numerica")
            txtProcent.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If ValidareFormular() = False Then
            Exit Sub
        End If

        ' incarc datele in variabile
        _procent = Optim.getDecimalValue(txtProcent.Text)

        ' inchid formularul
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmIndexarePreturiListaEch_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtProcent.Select()
    End Sub

    Public Sub New()
        InitializeComponent()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

    End Sub
End Class
