' A modal dialog that asks for a date and a numeric value, and closes with OK only once the value
' parses. The constructor sets the label, the title and the allowed data type, and throws at once
' if that type is not handled (only "System.Decimal" passes). Callers then read DataSelectata and
' ValoareDecimal. Option Compare Text makes the type-name matches case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Public Class frmSelectDataValoare

    ' un numar limitat de tipuri permise
    Private _tipDataPermis As String
    Private Property TipDataPermis() As String
        Get
            If tipDataTratat(_tipDataPermis) = True Then
                Return _tipDataPermis
            Else
                Throw New Exception("Tipul de data " & _tipDataPermis & " nu este tratat in formular")
            End If
        End Get
        Set(ByVal value As String)
            If tipDataTratat(value) = True Then
                _tipDataPermis = value
            Else
                Throw New Exception("Tipul de data " & value & " nu este tratat in formular")
            End If
        End Set
    End Property

    ''' <summary>
    ''' With Option Compare Text, "system.decimal" matches as well as "System.Decimal".
    ''' </summary>
    Private Shared ReadOnly Property tipDataTratat(ByVal numeTip As String) As Boolean
        Get
            Select Case numeTip
                Case "System.Decimal"
                    Return True
                Case Else
                    Return False
            End Select
        End Get
    End Property

    Public Sub New(ByVal textLabelValoare As String, ByVal titluFormular As String, ByVal tipDataTextIntrodus As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblText.Text = textLabelValoare
        Me.Text = titluFormular
        ' Assigning through the property runs the check, so an unhandled type throws here, before
        ' the form is shown.
        Me.TipDataPermis = tipDataTextIntrodus

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtValoare.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

    ' data selectata
    Public Property DataSelectata() As Date
        Get
            Return dtpData.Value
        End Get
        Set(ByVal value As Date)
            dtpData.Value = value
        End Set
    End Property

    ' valoare in format decimal
    Public ReadOnly Property ValoareDecimal() As Decimal
        Get
            ' citire valoare introdusa
            Dim valoare As Decimal = Optim.getDecimalValue(txtValoare.Text, Decimal.MinValue)
            ' verificare
            If valoare <> Decimal.MinValue Then
                ' Decimal.MinValue is the fallback given to getDecimalValue, so any result equal
                ' to it takes the exception branch.
                Return valoare
            Else
                Throw New Exception("Valoarea introdusa nu e de tip decimal" & txtValoare.Text)
            End If
        End Get
    End Property

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            ' The numeric keypad's decimal key is replaced with the current culture's separator,
            ' for example a comma under a Romanian culture. Returning True drops the original
            ' keystroke.
            Case Keys.Decimal
                SendKeys.Send(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Select Case TipDataPermis
            Case "System.Decimal"
                Try
                    ' The value is read only to force validation. On failure DialogResult stays
                    ' unset, so the dialog remains open with focus back in the text box.
                    Dim textDecimal As Decimal = ValoareDecimal
                    DialogResult = Windows.Forms.DialogResult.OK
                Catch ex As Exception
                    MessageBox.Show("Introduceti corect valoarea numerica!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.txtValoare.Select()
                End Try
        End Select

    End Sub
End Class
