' A dialog that asks for a page count, held in txtCantitate and exposed as numarPagini. OK closes
' the dialog with DialogResult.OK only when the text is non-empty and nonzero; otherwise the error
' provider marks the box. GotFocus and LostFocus record in _ControlActiv whether the box has
' focus. While it does, ProcessCmdKey lets only digits and editing keys through and turns Enter
' into OK. The constructor applies colours from SetariFormatare, and Shown moves focus into the
' box.
Option Compare Text

Imports GarneTo.Utilitare

Public Class msgSaltPagina

#Region "Proprietati"

    ''' <summary>
    ''' The getter converts the text to Integer implicitly, so empty or non-numeric text throws
    ''' InvalidCastException.
    ''' </summary>
    Public Property numarPagini() As Integer
        Get
            Return txtCantitate.Text
        End Get
        Set(ByVal Value As Integer)
            txtCantitate.Text = Value.ToString
        End Set
    End Property

#End Region

#Region "Variabile"

    ''' <summary>
    ''' Holds "cantitate" while txtCantitate has focus and "altceva" otherwise. Option Compare Text
    ''' makes the comparison in ProcessCmdKey case-insensitive.
    ''' </summary>
    Private _ControlActiv As String = "altceva"

#End Region

#Region "Events"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' AndAlso skips CInt when the text is empty. With text "0" the error is shown and the
        ' dialog stays open.
        If (txtCantitate.Text <> "" AndAlso CInt(txtCantitate.Text) <> 0) Then
            ErrorProvider1.SetError(txtCantitate, "")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ErrorProvider1.SetError(txtCantitate, "Introduceti numarul de pagini")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub txtCantitate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantitate.GotFocus
        _ControlActiv = "cantitate"
    End Sub

    Private Sub txtCantitate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantitate.LostFocus
        _ControlActiv = "altceva"
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If _ControlActiv = "cantitate" Then
            ' The key code is read from msg.WParam rather than keyData. Any key not listed below
            ' reaches Case Else, and returning True swallows it.
            Select Case msg.WParam.ToInt32()

                Case 13 'Enter
                    ' Enter runs the same validation as the OK button. It can only close the
                    ' dialog when the count is valid.
                    btnOK_Click(New Object, New EventArgs)

                ' 37 and 39 are the left and right arrows; 46 is Delete.
                Case 37, 39, 46 'sageti				    
                    Return MyBase.ProcessCmdKey(msg, keyData)

                Case 8, 9, 35, 36 'backspace, tab,end,home
                    Return MyBase.ProcessCmdKey(msg, keyData)

                Case 48 To 57 'taste normale
                    Return MyBase.ProcessCmdKey(msg, keyData)

                ' 96 to 105 are the numeric keypad digits, in addition to the top-row digits 48 to
                ' 57.
                Case 96 To 105 'taste normale 2
                    Return MyBase.ProcessCmdKey(msg, keyData)

                Case Else
                    Return True
            End Select
        End If
    End Function

#End Region

#Region "Initializari"

    Public Sub New()
        InitializeComponent()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie        
        txtCantitate.BackColor = SetariFormatare.CuloareFundalTabeleEditabil       
    End Sub

    Private Sub msgSaltPagina_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Selecting the box fires GotFocus, so key filtering is active as soon as the dialog
        ' appears.
        txtCantitate.Select()
    End Sub

#End Region


End Class
