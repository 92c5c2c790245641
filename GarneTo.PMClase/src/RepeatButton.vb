' Button that keeps firing Click while the left mouse button is held down. A mouse-down starts the
' timer at InitialDelay; each tick then switches the interval to RepeatDelay and calls
' PerformClick while down is set. The once flag records that at least one repeat happened, so the
' click raised on release is dropped.
Imports System.Windows.Forms

Public Class RepeatButton
    Inherits Button


    Private down As Boolean = False
    Private once As Boolean = False
    Private m_initdelay As Integer = 100
    Private m_repdelay As Integer = 100
    Friend WithEvents m_timer As New Timer

    Public Sub New()
        m_timer.Enabled = False
    End Sub

    ''' <summary>
    ''' With the defaults of 100 ms each, holding the button for about 350 ms gives about three
    ''' repeated clicks.
    ''' </summary>
    Private Sub timerproc(ByVal o1 As Object, ByVal e1 As EventArgs) _
      Handles m_timer.Tick
        m_timer.Interval = m_repdelay
        If down = True Then
            once = True
            Me.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Swallows only the release click that follows at least one repeat: OnMouseUp clears down
    ''' before the base class raises Click, while a short press with no tick leaves once False and
    ''' clicks normally.
    ''' </summary>
    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        If Not (once = True AndAlso down = False) Then
            MyBase.OnClick(e)
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        down = False
        MyBase.OnMouseUp(e)
    End Sub

    Private Sub RepeatButton_MouseDown(ByVal sender As Object, _
          ByVal e As MouseEventArgs) Handles MyBase.MouseDown
        ' Other mouse buttons neither start the timer nor reset once.
        If e.Button <> MouseButtons.Left Then Exit Sub
        once = False
        m_timer.Interval = m_initdelay
        m_timer.Enabled = True
        down = True
    End Sub

    Private Sub RepeatButton_MouseUp(ByVal sender As Object, _
      ByVal e As MouseEventArgs) Handles MyBase.MouseUp
        m_timer.Enabled = False
        down = False
    End Sub
    Public Property InitialDelay() As Integer
        Get
            Return m_initdelay
        End Get
        Set(ByVal Value As Integer)
            m_initdelay = Value
        End Set
    End Property

    Public Property RepeatDelay() As Integer
        Get
            Return m_repdelay
        End Get
        Set(ByVal Value As Integer)
            m_repdelay = Value
        End Set
    End Property
End Class
