''' <summary>
''' A text box for a number. Valoare reads the text as a Decimal of the current culture (0 when
''' it is empty or not a number) and writes it back formatted with NumberFormat.
''' ValoareInModificare is raised while the user types, by what its handlers set and by a value
''' the code sets once the window is made, ValoareModificata when the edited value is left changed.
''' </summary>
Public Class NumericTextBox
    Inherits TextBox

    Private _numberFormat As String = ""
    Private _valoareLaIntrare As Decimal

    Public Event ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Property NumberFormat() As String
        Get
            Return _numberFormat
        End Get
        Set(ByVal value As String)
            _numberFormat = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property Valoare() As Decimal
        Get
            Dim rez As Decimal
            If Decimal.TryParse(Me.Text, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, rez) Then
                Return rez
            End If
            Return 0D
        End Get
        Set(ByVal value As Decimal)
            _seSeteaza = True
            Try
                If String.IsNullOrEmpty(_numberFormat) Then
                    Me.Text = value.ToString(Globalization.CultureInfo.CurrentCulture)
                Else
                    Me.Text = value.ToString(_numberFormat, Globalization.CultureInfo.CurrentCulture)
                End If
            Finally
                _seSeteaza = False
            End Try
            ' The designer's values (InitializeComponent, before the window is made) are no change.
            Dim fereastra As Form = Me.FindForm()
            If _inModificare > 0 OrElse (fereastra IsNot Nothing AndAlso fereastra.IsHandleCreated) Then
                ridica(EventArgs.Empty)
            End If
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) AndAlso Not Me.ReadOnly Then
            Dim separator As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            e.Handled = Not (Char.IsDigit(e.KeyChar) _
                             OrElse (e.KeyChar.ToString = separator AndAlso Not Me.Text.Contains(separator)) _
                             OrElse (e.KeyChar = "-"c AndAlso Me.SelectionStart = 0 AndAlso Not Me.Text.StartsWith("-")))
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        _valoareLaIntrare = Me.Valoare
        MyBase.OnEnter(e)
    End Sub

    ''' <summary>
    ''' A value typed raises ValoareInModificare, and so does a value that the code sets through
    ''' Valoare (the handlers chain a percent to its values and totals, and the windows' own
    ''' calculations fill boxes whose handlers carry the values on), once, whether its text changed
    ''' or not; a box does not raise it again from within its own raise, so two boxes that set each
    ''' other do not loop.
    ''' </summary>
    Private Shared _inModificare As Integer
    Private _seRidica As Boolean
    Private _seSeteaza As Boolean

    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        MyBase.OnTextChanged(e)
        If (Me.Focused OrElse _inModificare > 0) AndAlso Not _seSeteaza Then
            ridica(e)
        End If
    End Sub

    Private Sub ridica(ByVal e As System.EventArgs)
        If Not _seRidica Then
            _seRidica = True
            _inModificare += 1
            Try
                RaiseEvent ValoareInModificare(Me, e)
            Finally
                _inModificare -= 1
                _seRidica = False
            End Try
        End If
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        MyBase.OnLeave(e)
        If Me.Valoare <> _valoareLaIntrare Then
            ' Only the text's format: the value was raised as it was typed.
            _seRidica = True
            Me.Valoare = Me.Valoare
            _seRidica = False
            RaiseEvent ValoareModificata(Me, e)
        End If
    End Sub
End Class
