''' <summary>
''' A dialog that asks for a ratio value and, when built with True, also a unit of measure name. The
''' OK button validates the input and reports success through the shared valOK flag. Because valOK
''' is shared, it outlives the form and every instance, and the constructor never resets it.
''' </summary>
Public Class frmRaport
    Public Shared valOK As Boolean = False
    Private UMnoua As Boolean = False

    Public Sub New(ByVal UMnoua As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' True shows the name text box and Label4 and hides lblUM1. False does the reverse.
        If UMnoua = True Then
            tbDenUM.Visible = True
            lblUM1.Visible = False
            Label4.Visible = True
        Else
            tbDenUM.Visible = False
            lblUM1.Visible = True
            Label4.Visible = False
        End If

        ' Add any initialization after the InitializeComponent() call.
        Me.UMnoua = UMnoua
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If tbRaport.Text.Trim.Equals(String.Empty) = True Then
            MessageBox.Show("Introduceti valoarea raportului.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            valOK = False

        ElseIf UMnoua = True AndAlso tbDenUM.Text.Trim.Equals(String.Empty) = True Then
            MessageBox.Show("Introduceti denumirea unitatii de masura.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            valOK = False
        Else
            Dim OK As Boolean = False
            Dim dc As Decimal

            ' The text is parsed with the current culture, so the accepted decimal separator
            ' depends on system settings.
            OK = Decimal.TryParse(tbRaport.Text, dc)

            If OK = True Then
                valOK = True
                ' The form closes only after valid input, so valOK is True whenever closing comes
                ' from this button.
                Me.Close()
            Else
                MessageBox.Show("Introduceti un numar.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                valOK = False
            End If
        End If
    End Sub
End Class
