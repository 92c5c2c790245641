' A check box that swaps its back and fore colors whenever its checked state changes, choosing
' between two configurable color pairs. The constructor seeds all four colors from the current
' colors, and the CheckedChanged handler copies the pair matching Checked onto BackColor and
' ForeColor.
Option Explicit On
Option Strict On

Public Class CheckBoxCheckedColor
    Inherits CheckBox

#Region "Private Members"

    ''' <summary>
    ''' Backing values for the four color properties, read only by the CheckedChanged handler.
    ''' </summary>
    Private _ForeColorChecked As Color
    Private _ForeColorUnChecked As Color
    Private _BackColorChecked As Color
    Private _BackColorUnChecked As Color

#End Region 'Private Members

#Region "Public Properties"

    Public Property ForeColorChecked() As Color
        Get
            If IsNothing(_ForeColorChecked) Then Return Me.ForeColor
            Return _ForeColorChecked
        End Get
        Set(ByVal value As Color)
            _ForeColorChecked = value
        End Set
    End Property

    Public Property ForeColorUnChecked() As Color
        Get
            If IsNothing(_ForeColorUnChecked) Then Return Me.ForeColor
            Return _ForeColorUnChecked
        End Get
        Set(ByVal value As Color)
            _ForeColorUnChecked = value
        End Set
    End Property

    Public Property BackColorChecked() As Color
        Get
            If IsNothing(_BackColorChecked) Then Return Me.BackColor
            Return _BackColorChecked
        End Get
        Set(ByVal value As Color)
            _BackColorChecked = value
        End Set
    End Property

    Public Property BackColorUnChecked() As Color
        Get
            If IsNothing(_BackColorUnChecked) Then Return Me.BackColor
            Return _BackColorUnChecked
        End Get
        Set(ByVal value As Color)
            _BackColorUnChecked = value
        End Set
    End Property

#End Region 'Public Properties

#Region "Constructori"

    ''' <summary>
    ''' Seeds all four colors from the inherited defaults, so toggling changes nothing visible until
    ''' a caller sets a checked or unchecked color.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        BackColorChecked = Me.BackColor
        BackColorUnChecked = Me.BackColor
        ForeColorChecked = Me.ForeColor
        ForeColorUnChecked = Me.ForeColor
    End Sub

#End Region 'Constructori

#Region "Events Handeling"

    ''' <summary>
    ''' Colors are applied only when Checked changes, so setting a color property, or starting
    ''' unchecked, shows no effect until the next toggle.
    ''' </summary>
    Private Sub RadioButtonCheckedColor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CheckedChanged
        If Me.Checked Then
            Me.BackColor = BackColorChecked
            Me.ForeColor = ForeColorChecked
        Else
            Me.BackColor = BackColorUnChecked
            Me.ForeColor = ForeColorUnChecked
        End If
    End Sub

#End Region 'Events Handeling

End Class
'End of CheckBoxChecked
