''' <summary>
''' Shows a dialog that asks for a quantity, with a caption, a prompt and a unit of measure, and
''' hands the entered number back through Valoare. The public constructor fills in the labels and
''' seeds the quantity box before InitComunConstructori applies the shared window and editable-field
''' colours. The private constructors do the same setup with fewer steps. Valoare reads and writes
''' the text box's own Valoare, so the number is kept only in that control. OK closes the dialog
''' with DialogResult.OK.
''' </summary>
Public Class frmCantitate
#Region "constructori"

    Private Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitComunConstructori()
    End Sub

    Public Sub New(ByVal titlu As String, ByVal mesaj As String, ByVal UM As String, ByVal cantitateInitiala As Decimal)
        InitializeComponent()
        Me.Text = titlu
        Label1.Text = mesaj
        txtUmRes.Text = UM
        Me.Valoare = cantitateInitiala
        InitComunConstructori()
    End Sub

    Private Sub New(ByVal titlu As String, ByVal mesaj As String, ByVal UM As String, ByVal cantitateInitiala As Double, ByVal afiseazaCodEx As Boolean)
        InitializeComponent()

        ' Configure o form
        Me.Text = titlu
        Label1.Text = mesaj
        txtUmRes.Text = UM
        txtCntRes.Text = cantitateInitiala.ToString
        InitComunConstructori()

    End Sub

#End Region

    Private Sub InitComunConstructori()
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        txtCntRes.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

    Public Property Valoare() As Decimal
        Get
            Return txtCntRes.Valoare
        End Get
        Set(ByVal Value As Decimal)
            txtCntRes.Valoare = Value
        End Set
    End Property

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
