Namespace TextBoxMasca
    ''' <summary>
    ''' A text box that accepts only the characters of its mask: digits for Integer and Digit,
    ''' a number with the decimal separator for the numeric masks (and a leading minus for
    ''' NumericNeg), anything for the others.
    ''' </summary>
    Public Class TextBoxMasca
        Inherits TextBox

        Private _masked As Mask = Mask.None

        Public Property Masked() As Mask
            Get
                Return _masked
            End Get
            Set(ByVal value As Mask)
                _masked = value
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) Then
                Dim separator As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                Select Case _masked
                    Case Mask.Integer, Mask.Digit
                        e.Handled = Not Char.IsDigit(e.KeyChar)
                    Case Mask.Decimal, Mask.Decimal2, Mask.Numeric, Mask.Numar, Mask.Nr2, Mask.Numerik, Mask.PRETMATERIALOFERTA
                        e.Handled = Not (Char.IsDigit(e.KeyChar) OrElse (e.KeyChar.ToString = separator AndAlso Not Me.Text.Contains(separator)))
                    Case Mask.NumericNeg
                        e.Handled = Not (Char.IsDigit(e.KeyChar) OrElse (e.KeyChar.ToString = separator AndAlso Not Me.Text.Contains(separator)) _
                                         OrElse (e.KeyChar = "-"c AndAlso Me.SelectionStart = 0 AndAlso Not Me.Text.StartsWith("-")))
                End Select
            End If
            MyBase.OnKeyPress(e)
        End Sub
    End Class
End Namespace
