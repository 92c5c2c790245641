''' <summary>
''' A small dialog that asks for one value, either typed into a text box or picked from a combo box
''' bound to a list of ComboItem. Each constructor picks which control is visible and records the
''' mode in _tip. Value reads _tip to return the text or the combo's SelectedValue. The keystroke
''' filter applies only when the text constructor gets eNumeric True.
''' </summary>
Public Class InputBox
    Dim _tip As String
    Dim _list As List(Of ComboItem)
    Dim eNumeric As Boolean

    Public Sub New(ByVal titlu As String, ByVal label As String, Optional ByVal value As Object = Nothing, Optional ByVal tip As String = "text", Optional ByVal latime As Integer = 190, Optional ByVal eNumeric As Boolean = False)

        InitializeComponent()

        Me.Text = titlu
        Label1.Text = label
        _tip = tip
        Me.Width = latime

        ComboBox1.Visible = False
        TextBox1.Visible = True

        ' The object goes into Text by implicit conversion; with Nothing the box stays empty.
        If value IsNot Nothing Then
            TextBox1.Text = value
        End If

        Me.eNumeric = eNumeric

    End Sub

    Public Sub New(ByVal titlu As String, ByVal label As String, ByVal value As List(Of ComboItem), Optional ByVal selected As ComboItem = Nothing, Optional ByVal latime As Integer = 190)

        InitializeComponent()

        Me.Text = titlu
        Label1.Text = label
        _tip = "combo"
        Me.Width = latime
        _list = value

        ComboBox1.Visible = True
        TextBox1.Visible = False

        ' These strings name properties each ComboItem in the list must expose for binding.
        ComboBox1.ValueMember = "ValueMember"
        ComboBox1.DisplayMember = "DisplayMember"
        ComboBox1.DataSource = _list

        ' SelectedItem only takes effect when selected is found among the bound items.
        If selected IsNot Nothing Then
            ComboBox1.SelectedItem = selected
        End If

    End Sub

    ''' <summary>
    ''' Intoarce valoarea introdusa
    ''' </summary>
    Public ReadOnly Property Value() As Object
        Get
            Select Case _tip
                Case "text"
                    Return TextBox1.Text
                Case "combo"
                    Return ComboBox1.SelectedValue
                ' Any other tip, such as "numar", falls back to the text box like "text".
                Case Else
                    Return TextBox1.Text
            End Select
        End Get
    End Property

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        'Implementam modul de input numeric
        If eNumeric Then
            ' Control keys such as Backspace and all digits pass. A comma passes only while the
            ' box has none, so "12,5" can be typed but a second comma shows the warning and is
            ' dropped.
            If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
                If e.KeyChar <> "," OrElse CType(sender, TextBox).Text.Contains(",") Then
                    MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    e.Handled = True
                End If
            End If
        End If
    End Sub
End Class
