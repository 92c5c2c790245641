' Fills the client area with a linear gradient brush, then stretches any background image over it.
' The two color setters invalidate the panel so the next paint picks up the new colors.
Imports System.Drawing.Drawing2D

''' <summary>
''' Panel painted with a vertical gradient from PageStartColor (top) to PageEndColor (bottom),
''' under its background image and child controls.
''' </summary>
Public Class PanouGradient
    Inherits System.Windows.Forms.Panel

    Private _pageStartColor As Color = Color.White
    Private _pageEndColor As Color = SystemColors.GradientInactiveCaption

    Public Sub New()
        ' ResizeRedraw repaints the whole panel on resize, so the gradient stretches to the new
        ' height instead of only painting the newly exposed strip.
        Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        Me.New()
        ' A container passed in here disposes this panel along with itself; Nothing is allowed.
        If container IsNot Nothing Then container.Add(Me)
    End Sub

    Public Property PageStartColor() As Color
        Get
            Return _pageStartColor
        End Get
        Set(ByVal value As Color)
            _pageStartColor = value
            Me.Invalidate()
        End Set
    End Property

    Public Property PageEndColor() As Color
        Get
            Return _pageEndColor
        End Get
        Set(ByVal value As Color)
            _pageEndColor = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' LinearGradientBrush throws on a zero-width or zero-height rectangle, such as a collapsed
        ' panel, so the fill is skipped then.
        If Me.ClientRectangle.Width > 0 AndAlso Me.ClientRectangle.Height > 0 Then
            Using b As New LinearGradientBrush(Me.ClientRectangle, _pageStartColor, _pageEndColor, LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, Me.ClientRectangle)
            End Using
        End If
        If Me.BackgroundImage IsNot Nothing Then
            ' Drawing into ClientRectangle stretches the image to fill the panel, whatever
            ' BackgroundImageLayout is set to.
            e.Graphics.DrawImage(Me.BackgroundImage, Me.ClientRectangle)
        End If
    End Sub

End Class
