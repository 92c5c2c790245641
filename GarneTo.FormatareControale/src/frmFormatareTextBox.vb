''' <summary>
''' Asks for a four-character name, starting from a default text, and rejects any name found in the
''' alias list given to the constructor. The OK button and the Enter key both run proceduraOK, which
''' closes with OK only once denumireValida passes. While typing, the trimmed text is cut back to
''' four characters.
''' </summary>
Public Class frmFormatareTextBox
    Private _arrAlias As ArrayList

    Public Sub New(ByVal numeFereastra As String, ByVal titluFeastra As String, ByVal exemplu As String, ByVal denumireDefault As String, ByVal arrAlias As ArrayList)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = numeFereastra
        Me.lblTitlu.Text = titluFeastra
        Me.lblExemplu.Text = exemplu
        Me.txtInput.Text = denumireDefault
        Me.txtInput.Multiline = False
        _arrAlias = arrAlias

    End Sub

    Private Function denumireValida() As Boolean
        Dim aux As String = txtInput.Text.Trim

        ' Only the length of the trimmed text is checked here, so "  AB12 " passes as "AB12".
        If aux.Length <> 4 Then
            ErrorProvider1.SetError(txtInput, "Numele trebuie sa contina 4 caractere alhanumerice")
            Return False
        End If

        ' The uppercased input is compared with ArrayList.Contains, so it matches only list
        ' entries that are stored exactly in uppercase.
        If _arrAlias.Contains(aux.ToUpper) Then
            ErrorProvider1.SetError(txtInput, "Numele ales a fost deja utilizat pe alt calculator")
            Return False
        End If

        ErrorProvider1.SetError(txtInput, "")
        Return True
    End Function

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData

            Case Keys.Enter
                proceduraOK()

        End Select

        ' The base handler still runs after Enter, so the key is processed as usual even when
        ' validation fails.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub proceduraOK()
        If denumireValida() = True Then

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        proceduraOK()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        If txtInput.Text.Trim.Length > 4 Then
            Dim aux As String = txtInput.Text.Trim
            ' Typing "ABCDE" leaves "ABCD". Setting Text raises TextChanged again, but the length
            ' is then 4, so it stops.
            txtInput.Text = aux.Substring(0, 4)
            txtInput.Select()
        End If
    End Sub
End Class
