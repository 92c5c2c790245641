Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The log-in to the program against the accounts of Utilizatori. TryLogin first tries the
''' account the registry remembers (Utilizatori.GetInfoUser); otherwise it asks for a user name
''' and password, remembers them once they are right and logs the user in. checkUserPassword asks
''' the logged user's password again before a protected change.
''' </summary>
Public Class frmLoginApp

    Private _codUtilizator As Integer

    Public Sub New()
        Me.New(String.Empty)
    End Sub

    ''' <summary>With a user name the dialog asks only for that user's password.</summary>
    Public Sub New(ByVal numeUser As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tbUser.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        tbParola.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        If Not String.IsNullOrEmpty(numeUser) Then
            tbUser.Text = numeUser
            tbUser.ReadOnly = True
            Me.ActiveControl = tbParola
        End If
    End Sub

    Public Shared Function TryLogin() As Boolean
        If Utilizatori.GetInfoUser() Then Return True

        Using frm As New frmLoginApp()
            If frm.ShowDialog() <> DialogResult.OK Then Return False
            ' GetInfoUser reads the account from here; the log-out blanks it.
            clsFormatareCheckBox.regKey_DevizD_Value("", "User") = Utilizatori.criptare(frm.tbUser.Text)
            clsFormatareCheckBox.regKey_DevizD_Value("", "Parola") = Utilizatori.criptare(frm.tbParola.Text)
        End Using
        Return Utilizatori.GetInfoUser()
    End Function

    Public Shared Function checkUserPassword(ByVal numeUser As String, ByRef codUtilizator As Integer) As Boolean
        Using frm As New frmLoginApp(numeUser)
            If frm.ShowDialog() <> DialogResult.OK Then Return False
            codUtilizator = frm._codUtilizator
            Return True
        End Using
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If tbUser.Text.Trim.Length = 0 OrElse tbParola.Text.Trim.Length = 0 Then
            lblMesaj.Text = "Completati numele utilizatorului si parola!"
            Return
        End If
        If clsOperatii.VerificaUserParola(Utilizatori.criptare(tbUser.Text), Utilizatori.criptare(tbParola.Text), _codUtilizator) Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            lblMesaj.Text = "Nume utilizator sau parola gresita!"
            tbParola.Clear()
            tbParola.Focus()
        End If
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
