' Shows a dialog for switching a database between the GRATUIT and FULL types. The constructor
' stores the direction and sets the caption and instructions. The user then reads the local code
' and types in a conversion code. OK closes with DialogResult.OK only after validareCoduri accepts
' that code. The expected code comes from getCodLocalCodificat, whose multiplier depends on the
' direction kept in _tipConvertire. Option Compare Text makes the string equality check ignore
' case.
Option Compare Text
Public Class frmGratuitToFull
    Public Enum enum_TipConvertire
        GF ' GRATUIT-FULL
        FG
    End Enum
    ''' <summary>
    ''' Set once in the constructor and read by getCodLocalCodificat, so the same local code yields
    ''' a different expected code for each direction.
    ''' </summary>
    Private _tipConvertire As enum_TipConvertire

    Public Sub New(ByVal tip As enum_TipConvertire)
        InitializeComponent()

        _tipConvertire = tip
        Select Case tip
            Case enum_TipConvertire.GF
                Me.Text = "Convertire baza din GRATUIT in FULL"
                lblTitlu.Text = "                  Pentru convertirea bazei de date din GRATUIT in tip FULL " & _
                                "sunteti rugat sa luati legatura cu GarneTo si sa comunicati codul local " & _
                                "afisat mai jos, urmand sa primiti un cod de convertire"
            Case enum_TipConvertire.FG
                Me.Text = "Convertire baza din FULL in GRATUIT"
                lblTitlu.Text = "                  Pentru convertirea bazei de date din FULL in tip GRATUIT " & _
                                "sunteti rugat sa luati legatura cu GarneTo si sa comunicati codul local " & _
                                "afisat mai jos, urmand sa primiti un cod de convertire"
        End Select
    End Sub

    Private Sub frmGratuitToFull_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    ''' <summary>
    ''' An empty entry is rejected first, with its own message. After that, both codes are trimmed
    ''' and the typed code must equal the local code's encoding exactly.
    ''' </summary>
    Private Function validareCoduri() As Boolean
        If txtCodConvertire.Text.Trim.Length = 0 Then
            MessageBox.Show("Introduceti codul de convertire !", _
                            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If Not getCodLocalCodificat(txtCodLocal.Text.Trim) = txtCodConvertire.Text.Trim Then
            MessageBox.Show("Codul de convertire nu este valid sau ati dictat un cod local eronat !", _
                            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function

    Private Function getCodLocalCodificat(ByVal codLocal As String) As String
        ' CLng drops any leading zeros before the digits are reversed, so "0120" and "120" encode
        ' the same way.
        Dim codLocalText As String = CLng(codLocal).ToString
        Dim codLocalInv As String = ""
        For i As Integer = codLocalText.Length - 1 To 0 Step -1
            codLocalInv &= codLocalText.Substring(i, 1)
        Next
        ' Reversed digits are parsed again, so trailing zeros of the original vanish: "120"
        ' reverses to "021", which gives 21, and for GF that becomes 21 × 479 = 10059.
        Dim val As Long = CLng(codLocalInv)
        Select Case _tipConvertire
            Case enum_TipConvertire.GF
                val = val * 479
            Case enum_TipConvertire.FG
                val = val * 974
        End Select

        Return val.ToString
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On failed validation the form stays open so the user can correct the code and try again.
        If validareCoduri() Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
