' Asks the user for one numeric conversion factor between two units and hands it back through
' Valoare. The caller reads Valoare after the dialog returns OK. OK closes the form only once the
' text is non-empty and numeric. Cancel disposes the form and leaves Valoare as it was.
Option Compare Text
Option Explicit On
Option Strict On

Public Class fmrAplicaConversieIntern

    Private _valoare As Decimal

    Public Sub New(ByVal um1 As String, ByVal um2 As String)
        InitializeComponent()
        ' Prefixing "1 " frames the entry as the amount of um2 that matches one um1.
        Me.lblConv1.Text = "1 " + um1
        lblConv2.Text = um2

    End Sub
    Public Property Valoare() As Decimal
        Get
            Return _valoare
        End Get
        Set(value As Decimal)
            _valoare = value
        End Set
    End Property
    Private Sub bntCancel_Click(sender As System.Object, e As System.EventArgs) Handles bntCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        If TextBox1.Text = "" Then
            MessageBox.Show("Valoarea nu poate fi nula", "Avertizare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            If IsNumeric(TextBox1.Text.ToString()) = False Then
                MessageBox.Show("Valoarea trebuie sa fie numerica", "Avertizare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' DialogResult is set before Close so that ShowDialog reports OK to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                _valoare = GarneTo.Utilitare.Optim.getDecimalValue(TextBox1.Text)
                Me.Close()
            End If
        End If

    End Sub
End Class
