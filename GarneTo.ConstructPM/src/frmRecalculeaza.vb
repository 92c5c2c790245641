''' <summary>
''' Collects a positive whole number of hours and a positive decimal index, with error marks shown
''' next to the boxes. Validare checks the hours box first, then the index box, and returns False at
''' the first failure. The button sets the dialog result to OK only when both values pass. Callers
''' then read Ore and Indice.
''' </summary>
Public Class frmRecalculeaza

    ''' <summary>
    ''' Converts the text with no check of its own, so it should be read only after Validare has
    ''' returned True.
    ''' </summary>
    ReadOnly Property Ore() As Integer
        Get
            Return CType(txtOre.Text, Integer)
        End Get
    End Property

    ReadOnly Property Indice() As Decimal
        Get
            Return CType(txtIndice.Text, Decimal)
        End Get
    End Property

    Public Function Validare() As Boolean
        Dim i As Integer
        Dim d As Decimal

        Try
            ' If the hours fail, the method returns at once, so the index box is not checked and
            ' keeps any earlier error mark.
            i = Int32.Parse(txtOre.Text)
        Catch ex As FormatException
            ErrorProvider1.SetError(txtOre, "Introduceti un numar!")
            Return False
        Catch ex As ArgumentNullException
            ErrorProvider1.SetError(txtOre, "Introduceti un numar!")
            Return False
        Catch ex As OverflowException
            ErrorProvider1.SetError(txtOre, "Numarul depaseste domeniul de valori! Introduceti un numar mai mic")
            Return False
        End Try
        ' Zero and negative values such as "0" or "-3" are rejected, and a valid value clears the
        ' box's error text.
        If i <= 0 Then
            ErrorProvider1.SetError(txtOre, "Introduceti o valoare mai mare decat 0!")
            Return False
        Else
            ErrorProvider1.SetError(txtOre, "")
        End If

        Try
            d = Decimal.Parse(txtIndice.Text)
        Catch ex As FormatException
            ErrorProvider1.SetError(txtIndice, "Introduceti un numar!")
            Return False
        Catch ex As ArgumentNullException
            ErrorProvider1.SetError(txtIndice, "Introduceti un numar!")
            Return False
        Catch ex As OverflowException
            ErrorProvider1.SetError(txtIndice, "Numarul depaseste domeniul de valori! Introduceti un numar mai mic")
            Return False
        End Try
        If d <= 0 Then
            ErrorProvider1.SetError(txtIndice, "Introduceti o valoare mai mare decat 0!")
            Return False
        Else
            ErrorProvider1.SetError(txtIndice, "")
        End If

        Return True
    End Function


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Validare() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' None keeps the dialog open so the user can correct the marked box.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        End If
    End Sub

End Class
