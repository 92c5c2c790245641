''' <summary>
''' A menu or tool strip item holding a caption (LabelPanou) and a text box (TextBoxPanou) side by
''' side, as used for the filter entries of the grids' menus. A key pressed in the text box is
''' passed on as KeyDownChanged.
''' </summary>
Public Class LabelTextBox
    Inherits ToolStripControlHost

    Private WithEvents _textBox As TextBox
    Private _label As Label

    Public Event KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    Public Sub New()
        MyBase.New(New Panel)
        Dim panou As Panel = CType(Me.Control, Panel)
        _label = New Label With {.AutoSize = True, .Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleLeft}
        _textBox = New TextBox With {.Dock = DockStyle.Fill}
        panou.Controls.Add(_textBox)
        panou.Controls.Add(_label)
        panou.Size = New Size(200, 22)
        panou.BackColor = Color.Transparent
    End Sub

    Public ReadOnly Property LabelPanou() As Label
        Get
            Return _label
        End Get
    End Property

    Public ReadOnly Property TextBoxPanou() As TextBox
        Get
            Return _textBox
        End Get
    End Property

    Public Property TextLabelPanou() As String
        Get
            Return _label.Text
        End Get
        Set(ByVal value As String)
            _label.Text = value
        End Set
    End Property

    Public Property TextPanou() As String
        Get
            Return _textBox.Text
        End Get
        Set(ByVal value As String)
            _textBox.Text = value
        End Set
    End Property

    Private Sub _textBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _textBox.KeyDown
        RaiseEvent KeyDownChanged(Me, e)
    End Sub
End Class
