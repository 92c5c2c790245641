' A small dialog that shows an error text in a text box under a title label and returns OK or
' Cancel through DialogResult. Both constructors apply the application colours. The three-argument
' constructor can relabel the buttons as Da/Nu, and callers can resize the title label through
' InaltimeLabel.
Option Compare Text
Imports GarneTo.Utilitare
Public Class msgErr
    ''' <summary>
    ''' Lets callers make room for a longer title by changing the label's height directly.
    ''' </summary>
    Public Property InaltimeLabel() As Integer
        Get
            Return lblDenumire.Height
        End Get
        Set(ByVal value As Integer)
            lblDenumire.Height = value
        End Set
    End Property

    Public Sub New(ByVal mesajErr As String, ByVal denumireErr As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        setareFonturi()
        txtErr.Text = mesajErr
        lblDenumire.Text = denumireErr

    End Sub
    Public Sub New(ByVal mesajErr As String, ByVal denumireErr As String, ByVal TipRaspuns As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        setareFonturi()
        txtErr.Text = mesajErr
        lblDenumire.Text = denumireErr
        ' The match ignores case; "OkCancel" and any other value keep the designer's button
        ' captions.
        Select Case TipRaspuns
            Case "DaNu"
                btnOK.Text = "Da"
                btnCancel.Text = "Nu"
            Case "OkCancel"

        End Select

    End Sub

    Private Sub setareFonturi()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtErr.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly

    End Sub
    Private Sub MySetup()


    End Sub

    Private Sub MeLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MySetup()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the form is shown with ShowDialog, setting DialogResult alone closes it, so Close is
    ''' not called here.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub
End Class
