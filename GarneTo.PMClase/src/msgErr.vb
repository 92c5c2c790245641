' An error dialog that shows a message in a text box and a title in a label, with two buttons.
' Passing TipRaspuns "DaNu" relabels the buttons "Da" and "Nu"; any other value keeps the designer
' captions. OK sets DialogResult OK and closes the form, and Cancel only sets DialogResult Cancel.
Option Explicit On

Imports System.Windows.Forms

Public Class msgErr

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal mesajErr As String, ByVal denumireErr As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        txtErr.Text = mesajErr
        lblDenumire.Text = denumireErr
    End Sub

    Public Sub New(ByVal mesajErr As String, ByVal denumireErr As String, ByVal TipRaspuns As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        txtErr.Text = mesajErr
        lblDenumire.Text = denumireErr
        Select Case TipRaspuns
            Case "DaNu"
                btnOK.Text = "Da"
                btnCancel.Text = "Nu"
            Case "OkCancel"
                'sunt deja asa
        End Select
    End Sub

#End Region
    Private Sub MySetup()
    End Sub

    Private Sub MeLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MySetup()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click 'hide the msg
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' When the form is shown with ShowDialog, setting DialogResult closes it, so no Close call
        ' is needed here.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
