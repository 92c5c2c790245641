' Keeps a warning on screen until the system clock passes the date given to the constructor; OK
' re-checks the clock, and Closing cancels every close until that check succeeds.
Imports GarneTo.Utilitare

Public Class frmModifDataCurenta
    Public dataCurenta As Double
    Private eOK As Boolean = False

    Public Sub New(ByVal data As Double)

        InitializeComponent()
        dataCurenta = data

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        verificDataCurenta()
    End Sub

    Private Sub frmModifDataCurenta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Mesaj As String
        Mesaj = "          Data sistemului a fost modificata. Pentru a putea continua executia programului, va rog sa reveniti la data initiala ! "
        Mesaj += Chr(13) & Chr(10) & "          Puteti modifica data la una anterioara doar dupa ce inchideti aplicatia."

        Me.Label1.Text = Mesaj
    End Sub

    Private Sub frmModifDataCurenta_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancels every close, including the title bar's, until eOK has been set.
        If eOK = False Then e.Cancel = True
    End Sub

    Private Sub verificDataCurenta()
        ' Both sides are compared as OLE Automation day numbers, so a stored 45000.5 against a
        ' clock reading of 45000.4 keeps the dialog open.
        If dataCurenta < DateAndTime.Now.ToOADate Then
            ' Set before DialogResult, since that assignment closes the modal form and raises
            ' Closing.
            eOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
