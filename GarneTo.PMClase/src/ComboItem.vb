' Holds a value, a display object and a tag for one list entry. All three are untyped and are set
' together by the constructor. The property names can be given to ComboBox.ValueMember and
' DisplayMember, so a bound combo can show one object and return another.
Option Strict On

Public Class ComboItem
    Private _vm As Object
    Private _dm As Object
    Private _tm As Object

    Public Property ValueMember() As Object
        Get
            Return _vm
        End Get
        Set(ByVal Value As Object)
            _vm = Value
        End Set
    End Property

    Public Property DisplayMember() As Object
        Get
            Return _dm
        End Get
        Set(ByVal Value As Object)
            _dm = Value
        End Set
    End Property

    Public Property TagMember() As Object
        Get
            Return _tm
        End Get
        Set(ByVal Value As Object)
            _tm = Value
        End Set
    End Property

    Public Sub New(ByVal vm As Object, ByVal dm As Object, ByVal tm As Object)
        _vm = vm
        _dm = dm
        _tm = tm
    End Sub
End Class
