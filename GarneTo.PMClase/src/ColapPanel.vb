''' <summary>
''' Panel that switches between an open height and a fixed collapsed height when its button is
''' clicked. A click flips Collapsed, and the setter calls Redimensioneaza only on a real change;
''' Redimensioneaza resizes the control and swaps the button image. When _stare is False the panel
''' is open, so a new HeightWhenOpen is applied immediately only while the panel is open. The
''' ParentControlDesigner attribute lets other controls be placed inside the panel in the designer.
''' </summary>
<System.ComponentModel.Designer("System.Windows.Forms.Design.ParentControlDesigner,System.Design", GetType(System.ComponentModel.Design.IDesigner))> _
Public Class ColapPanel

    'Value.. Collapsed or Open
    Dim _stare As Boolean
    Dim _inaltimeDeschis As Integer
    ''' <summary>
    ''' The collapsed height is fixed at 23, and no property changes it.
    ''' </summary>
    Dim _inaltimeInchis As Integer = 23
    Public Property Collapsed() As Boolean
        Get
            Return _stare
        End Get
        Set(ByVal Value As Boolean)
            If _stare <> Value Then
                _stare = Value
                Redimensioneaza()
            End If
        End Set
    End Property

    Public Property HeightWhenOpen() As Integer
        Get
            Return _inaltimeDeschis
        End Get
        Set(ByVal Value As Integer)
            If _inaltimeDeschis <> Value Then
                _inaltimeDeschis = Value
                If Not _stare Then
                    Redimensioneaza()
                End If
            End If
        End Set
    End Property

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal Value As String)
            lblTitle.Text = Value
        End Set
    End Property

    Public Property ShowTitle() As Boolean
        Get
            Return lblTitle.Visible
        End Get
        Set(ByVal Value As Boolean)
            lblTitle.Visible = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When open, the panel uses image index 1 and HeightWhenOpen; when collapsed, it uses index 0
    ''' and 23. If HeightWhenOpen was never set, opening the panel sets its height to 0.
    ''' </summary>
    Private Sub Redimensioneaza()
        If Not _stare Then
            Me.Height = _inaltimeDeschis
            btnColapse.ImageIndex = 1
        Else
            Me.Height = _inaltimeInchis
            btnColapse.ImageIndex = 0
        End If

    End Sub

    Sub btnColapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColapse.Click
        Collapsed = Not Collapsed
    End Sub
End Class
