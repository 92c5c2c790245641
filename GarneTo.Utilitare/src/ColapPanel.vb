' A panel with a title strip that folds down to a short height and unfolds to a stored open
' height. Collapsed, OpenUp and the two height properties all lead into Redimensioneaza, which
' sets Height, keeps the bottom edge fixed when the panel opens upward, and picks the collapse
' button's image. The Resize handler writes each new height back into the height of the current
' state, so resizing by hand or in the designer updates the stored value. The collapse button
' simply toggles Collapsed.
Imports System.ComponentModel

<Designer("System.Windows.Forms.Design.ParentControlDesigner,System.Design", GetType(System.ComponentModel.Design.IDesigner))> _
Partial Public Class ColapPanel

    Public Delegate Sub CollapsedChangedEventHandler()

#Region "Private Members"

    Private _up As Boolean = False
    Private _Collapsed As Boolean

    Public Event CollapsedChanged As CollapsedChangedEventHandler
    Private _inaltimeDeschis As Integer
    ''' <summary>
    ''' Default collapsed height of 23; the HeightWhenCollapsed setter also gives its height to the
    ''' title strip, so a collapsed panel shows only that strip.
    ''' </summary>
    Private _inaltimeInchis As Integer = 23
    Private _MinimumHeightWhenOpen As Integer

#End Region 'Private Members

#Region "Public Properties"

    <Description("Determines if the panel is opening up or not")> _
    Public Property OpenUp() As Boolean
        Get
            Return _up
        End Get
        Set(ByVal value As Boolean)
            If _up <> value Then
                _up = value
                Redimensioneaza()
            End If
        End Set
    End Property

    <Description("Determines if the panel is collapsed or not")> _
    Public Property Collapsed() As Boolean
        Get
            Return _Collapsed
        End Get
        Set(ByVal value As Boolean)
            ' Height is changed before CollapsedChanged is raised, so handlers already see the new
            ' size.
            If _Collapsed <> value Then
                _Collapsed = value
                Redimensioneaza()
                RaiseEvent CollapsedChanged()
            End If
        End Set
    End Property

    <Description("Determines the height of the panel when is not collapsed ")> _
    Public Property HeightWhenOpen() As Integer
        Get
            Return _inaltimeDeschis
        End Get
        Set(ByVal value As Integer)
            If _inaltimeDeschis <> value Then
                _inaltimeDeschis = value
                ' Values below the minimum are raised to it, for example with a minimum of 50,
                ' setting 30 stores 50.
                If _inaltimeDeschis < _MinimumHeightWhenOpen Then _
                    _inaltimeDeschis = _MinimumHeightWhenOpen
                If _Collapsed = False Then
                    Redimensioneaza()
                End If
            End If
        End Set
    End Property

    <Description("Determines the height of the panel when is collapsed ")> _
    Public Property HeightWhenCollapsed() As Integer
        Get
            Return _inaltimeInchis
        End Get
        Set(ByVal value As Integer)
            If _inaltimeInchis <> value Then
                _inaltimeInchis = value
                ' No lower limit applies here, unlike HeightWhenOpen.
                Me.labelHeight = value
                If _Collapsed Then
                    Redimensioneaza()
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Changing the minimum does not re-clamp the stored open height; only later sets of
    ''' HeightWhenOpen are checked against it.
    ''' </summary>
    Public Property MinimumHeightWhenOpen() As Integer
        Get
            Return _MinimumHeightWhenOpen
        End Get
        Set(ByVal value As Integer)
            _MinimumHeightWhenOpen = value
        End Set
    End Property

    ''' <summary>
    ''' Hiding the button leaves Collapsed changeable only through code.
    ''' </summary>
    Public Property enableCollapseButton As Boolean
        Get
            Return btnColapse.Visible
        End Get
        Set(ByVal value As Boolean)
            btnColapse.Visible = value
        End Set
    End Property

    Private Property labelHeight() As Integer
        Get
            Return pnlTop.Height
        End Get
        Set(ByVal value As Integer)
            pnlTop.Height = value
        End Set
    End Property

    Public Property LabelForeColor() As Color
        Get
            Return lblTitle.ForeColor
        End Get
        Set(ByVal value As Color)
            lblTitle.ForeColor = value
        End Set
    End Property

    Public Property labelFont() As Font
        Get
            Return lblTitle.Font
        End Get
        Set(ByVal value As Font)
            lblTitle.Font = value
        End Set
    End Property

    Public Property labelBorderStyle() As BorderStyle
        Get
            Return pnlTop.BorderStyle
        End Get
        Set(ByVal value As BorderStyle)
            pnlTop.BorderStyle = value
        End Set
    End Property

    <Description("The title that will appear on the top of the panel")> _
    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    <Description("Whenever to show the title or not")> _
    Public Property ShowTitle() As Boolean
        Get
            Return lblTitle.Visible
        End Get
        Set(ByVal value As Boolean)
            lblTitle.Visible = value
        End Set
    End Property

#End Region 'Public Properties

#Region "Private Methods"

    Private Sub Redimensioneaza()
        Dim inaltimeVeche As Integer = Me.Height
        If _Collapsed = False Then
            If _up Then
                Me.Height = _inaltimeDeschis
                ' Keeps the bottom edge in place: with Top 100 and an old height of 23, opening to
                ' 200 moves Top to 100 + 23 - 200 = -77.
                Me.Top = Me.Top + inaltimeVeche - Me.Height
                ' The two image indexes swap roles between upward and downward panels.
                btnColapse.ImageIndex = 0
            Else 'dupa jos
                Me.Height = _inaltimeDeschis
                btnColapse.ImageIndex = 1
            End If
        Else
            If _up Then
                Me.Height = _inaltimeInchis
                Me.Top = Me.Top + inaltimeVeche - Me.Height
                btnColapse.ImageIndex = 1
            Else 'dupa jos
                Me.Height = _inaltimeInchis
                btnColapse.ImageIndex = 0
            End If
        End If
    End Sub

#End Region 'Private Methods

#Region "Events Handeling"

    Private Sub btnColapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColapse.Click
        Collapsed = Not Collapsed
    End Sub

    Private Sub ColapPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim control As Control
        ' Brings each child control to the front in turn, reordering the z-order of the title
        ' strip and the other children.
        For Each control In Me.Controls
            control.BringToFront()
        Next
    End Sub

    Private Sub ColapPanel_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Also fires when Redimensioneaza sets Height; the height then equals the stored value, so
        ' the setters do nothing and the resize does not recurse.
        If Collapsed Then
            Me.HeightWhenCollapsed = Me.Height
        Else
            Me.HeightWhenOpen = Me.Height
        End If

    End Sub

#End Region 'Events Handeling


End Class
