''' <summary>
''' Shows a titled window with an information label and two radio buttons, checks the first, the
''' second or neither as the constructor asks, and exposes the current choice through ButonSelectat.
''' The OK button only closes the form, and when a choice is mandatory the FormClosing handler
''' cancels every close attempt until a button is checked.
''' </summary>
Public Class frm2RadioButoane

    Public Enum TipButonSelectat As Short
        NiciUnul = 0
        Primul = 1
        AlDoilea = 2
    End Enum

    ''' <summary>
    ''' Always overwritten by the constructor and read only when the form is closing.
    ''' </summary>
    Dim _bifareObligatorie As Boolean = True

    Public Sub New(ByVal Titlu As String, ByVal topLabel As String, ByVal Check1Text As String, ByVal check2Text As String, ByVal defaultCheck As TipButonSelectat, ByVal bifareObligatorie As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.Text = Titlu
        Me.lblInformatii.Text = topLabel
        Me.RadioButton1.Text = Check1Text
        Me.RadioButton2.Text = check2Text

        _bifareObligatorie = bifareObligatorie

        ' A Short value outside the enum matches no case, which leaves the designer's checked
        ' state in place.
        Select Case defaultCheck
            Case TipButonSelectat.Primul
                Me.RadioButton1.Checked = True
                Me.RadioButton2.Checked = False
            Case TipButonSelectat.AlDoilea
                Me.RadioButton1.Checked = False
                Me.RadioButton2.Checked = True
            Case TipButonSelectat.NiciUnul
                Me.RadioButton1.Checked = False
                Me.RadioButton2.Checked = False
        End Select
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    Public ReadOnly Property ButonSelectat() As TipButonSelectat
        Get
            ' RadioButton1 is tested first, so it wins if both are somehow checked.
            If Me.RadioButton1.Checked Then
                Return TipButonSelectat.Primul
            End If
            If Me.RadioButton2.Checked Then
                Return TipButonSelectat.AlDoilea
            End If
            Return TipButonSelectat.NiciUnul
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frm2RadioButoane_FormClosing(ByVal sender As Object, _
                                             ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing

        If _bifareObligatorie Then
            If Not (RadioButton1.Checked Or RadioButton2.Checked) Then
                MessageBox.Show("Selectati cel putin una dintre optiuni!", "Selectie Obligatorie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Cancelling applies to every close reason, including the title-bar close box.
                e.Cancel = True
            End If
        End If
    End Sub

End Class
