' A Button that shows a drop-down arrow and opens its ContextMenuStrip right below itself after
' each click. Each instance builds its own ImageList of five 16x16 arrows drawn in code, keyed
' "Normal", "Hover", "Clicked", "Disabled" and "Focused". The mouse, focus and enabled overrides
' all pass through ActualizeazaImagine, which picks the key from the current state. A left
' mouse-down is the one case that sets the Clicked key directly, and the next mouse-up recomputes
' it. _mouseDeasupra is the only state kept between events.
Imports System.ComponentModel

''' <summary>
''' A button that drops down its ContextMenuStrip under itself when clicked, after raising Click.
''' It shows a small arrow from its own image list, whose keys are "Normal", "Hover", "Clicked",
''' "Disabled" and "Focused"; NormalImage, HoverImage, ClickedImage, DisabledImage and FocusedImage
''' name the key shown in each state.
''' </summary>
Public Class SplitButton
    Inherits Button

    Private _normalImage As String = "Normal"
    Private _hoverImage As String = "Hover"
    Private _clickedImage As String = "Clicked"
    Private _disabledImage As String = "Disabled"
    Private _focusedImage As String = "Focused"
    ''' <summary>
    ''' Set by MouseEnter and cleared by MouseLeave, because hover outranks focus in
    ''' ActualizeazaImagine.
    ''' </summary>
    Private _mouseDeasupra As Boolean

    Public Sub New()
        MyBase.New()
        ' The list is assigned before ImageKey, so the key resolves against these arrows. Each
        ' button gets a new list.
        Me.ImageList = CreeazaImagini()
        Me.ImageKey = _normalImage
    End Sub

    ''' <summary>
    ''' Each DefaultValue matches the field's initial key, so the designer writes the property only
    ''' when it is changed.
    ''' </summary>
    <DefaultValue("Normal")>
    Public Property NormalImage() As String
        Get
            Return _normalImage
        End Get
        Set(ByVal value As String)
            _normalImage = value
            ActualizeazaImagine()
        End Set
    End Property

    <DefaultValue("Hover")>
    Public Property HoverImage() As String
        Get
            Return _hoverImage
        End Get
        Set(ByVal value As String)
            _hoverImage = value
            ActualizeazaImagine()
        End Set
    End Property

    <DefaultValue("Clicked")>
    Public Property ClickedImage() As String
        Get
            Return _clickedImage
        End Get
        Set(ByVal value As String)
            ' No refresh here: the Clicked key is applied only on the next left mouse-down.
            _clickedImage = value
        End Set
    End Property

    <DefaultValue("Disabled")>
    Public Property DisabledImage() As String
        Get
            Return _disabledImage
        End Get
        Set(ByVal value As String)
            _disabledImage = value
            ActualizeazaImagine()
        End Set
    End Property

    <DefaultValue("Focused")>
    Public Property FocusedImage() As String
        Get
            Return _focusedImage
        End Get
        Set(ByVal value As String)
            _focusedImage = value
            ActualizeazaImagine()
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        If Me.ContextMenuStrip IsNot Nothing Then
            ' (0, Height) is in the button's own coordinates, so the menu's top-left sits at the
            ' button's bottom-left corner. The Click handlers have already run by now.
            Me.ContextMenuStrip.Show(Me, New Point(0, Me.Height))
        End If
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal mevent As MouseEventArgs)
        MyBase.OnMouseDown(mevent)
        If mevent.Button = MouseButtons.Left Then Me.ImageKey = _clickedImage
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal mevent As MouseEventArgs)
        MyBase.OnMouseUp(mevent)
        ActualizeazaImagine()
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        MyBase.OnMouseEnter(e)
        _mouseDeasupra = True
        ActualizeazaImagine()
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        _mouseDeasupra = False
        ActualizeazaImagine()
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        MyBase.OnGotFocus(e)
        ActualizeazaImagine()
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
        MyBase.OnLostFocus(e)
        ActualizeazaImagine()
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        ActualizeazaImagine()
    End Sub

    ''' <summary>
    ''' Priority is Disabled, then Hover, then Focused, then Normal. A disabled button under the
    ''' mouse still shows Disabled, and a focused one under the mouse shows Hover.
    ''' </summary>
    Private Sub ActualizeazaImagine()
        If Not Me.Enabled Then
            Me.ImageKey = _disabledImage
        ElseIf _mouseDeasupra Then
            Me.ImageKey = _hoverImage
        ElseIf Me.Focused Then
            Me.ImageKey = _focusedImage
        Else
            Me.ImageKey = _normalImage
        End If
    End Sub

    Private Shared Function CreeazaImagini() As ImageList
        ' 32-bit depth keeps the alpha channel, so each arrow's transparent background stays
        ' transparent.
        Dim imagini As New ImageList With {.ImageSize = New Size(16, 16), .ColorDepth = ColorDepth.Depth32Bit}
        imagini.Images.Add("Normal", Sageata(Color.DimGray))
        imagini.Images.Add("Hover", Sageata(Color.Black))
        imagini.Images.Add("Clicked", Sageata(Color.RoyalBlue))
        imagini.Images.Add("Disabled", Sageata(Color.Silver))
        ' Hover and Focused use the same color, so these two states look alike.
        imagini.Images.Add("Focused", Sageata(Color.Black))
        Return imagini
    End Function

    ''' <summary>A downward arrow on a transparent 16x16 image.</summary>
    Private Shared Function Sageata(ByVal culoare As Color) As Bitmap
        Dim imagine As New Bitmap(16, 16)
        Using g As Graphics = Graphics.FromImage(imagine)
            g.Clear(Color.Transparent)
            Using pensula As New SolidBrush(culoare)
                ' The triangle spans x 4 to 12 at y 6 and tips at (8, 11), giving an 8-by-5 arrow
                ' centered across the 16-pixel width.
                g.FillPolygon(pensula, {New Point(4, 6), New Point(12, 6), New Point(8, 11)})
            End Using
        End Using
        Return imagine
    End Function

End Class
