Imports System.ComponentModel

''' <summary>
''' A ComboBox that asks before its selection changes: SelectedIndexChanging comes first, and a
''' handler that sets Cancel puts the previous item back, with no SelectedIndexChanged.
''' LastAcceptedSelectedValue is the SelectedValue of the last selection let through, so while
''' SelectedIndexChanging runs it is still the value being left.
''' </summary>
Public Class ComboBoxMostenit
    Inherits ComboBox

    Private _lastAcceptedIndex As Integer = -1
    Private _lastAcceptedSelectedValue As Object
    Private _revenire As Boolean

    Public Event SelectedIndexChanging As CancelEventHandler

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property LastAcceptedSelectedValue() As Object
        Get
            Return _lastAcceptedSelectedValue
        End Get
    End Property

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If _revenire Then Return
        If Me.SelectedIndex <> _lastAcceptedIndex Then
            Dim args As New CancelEventArgs
            RaiseEvent SelectedIndexChanging(Me, args)
            If args.Cancel Then
                _revenire = True
                Try
                    Me.SelectedIndex = _lastAcceptedIndex
                Finally
                    _revenire = False
                End Try
                Return
            End If
        End If
        _lastAcceptedIndex = Me.SelectedIndex
        _lastAcceptedSelectedValue = Me.SelectedValue
        MyBase.OnSelectedIndexChanged(e)
    End Sub

End Class
